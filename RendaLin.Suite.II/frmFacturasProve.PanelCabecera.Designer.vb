Partial Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFacturasProve))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem14 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem15 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem22 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        CType(Me.dtFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCoeficientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCoeficientesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasAlq.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GridHisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridHistoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.LabelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memNotasInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkContabilizada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TileNavPane2.SuspendLayout()
        CType(Me.lblAlquiler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImpreso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TileNavPane3.SuspendLayout()
        CType(Me.cmdFicha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nbCambioEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nbAltaCliPro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nbCliPro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nbActuNomCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSuDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtFin
        '
        Me.dtFin.Properties.AutoHeight = False
        Me.dtFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFin.Properties.EditFormat.FormatString = ""
        Me.dtFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFin.Properties.UseReadOnlyAppearance = False
        Me.dtFin.Size = New System.Drawing.Size(84, 36)
        Me.dtFin.TabIndex = 1729
        Me.dtFin.Tag = ""
        '
        'slueCoeficientes
        '
        Me.slueCoeficientes.EditValue = ""
        Me.slueCoeficientes.Location = New System.Drawing.Point(36, 60)
        Me.slueCoeficientes.Name = "slueCoeficientes"
        Me.slueCoeficientes.Properties.AdvancedModeOptions.Label = "Coef.:"
        Me.slueCoeficientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueCoeficientes.Properties.Appearance.Options.UseFont = True
        Me.slueCoeficientes.Properties.AutoHeight = False
        Me.slueCoeficientes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.slueCoeficientes.Properties.NullText = ""
        Me.slueCoeficientes.Properties.PopupView = Me.slueCoeficientesView
        Me.slueCoeficientes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueCoeficientes.Size = New System.Drawing.Size(56, 36)
        Me.slueCoeficientes.TabIndex = 1621
        Me.slueCoeficientes.Tag = ""
        '
        'slueCoeficientesView
        '
        Me.slueCoeficientesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueCoeficientesView.Name = "slueCoeficientesView"
        Me.slueCoeficientesView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueCoeficientesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueCoeficientesView.OptionsView.ShowGroupPanel = False
        '
        'txtDiasAlq
        '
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
        '
        'txtPrecio
        '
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
        '
        'cmdCancelAlta
        '
        Me.cmdCancelAlta.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdCancelAlta.Appearance.Options.UseFont = True
        Me.cmdCancelAlta.Appearance.Options.UseTextOptions = True
        Me.cmdCancelAlta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdCancelAlta.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdCancelAlta.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelAlta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelAlta.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelAlta.Location = New System.Drawing.Point(1249, 29)
        Me.cmdCancelAlta.Name = "cmdCancelAlta"
        Me.cmdCancelAlta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCancelAlta.Size = New System.Drawing.Size(27, 36)
        Me.cmdCancelAlta.TabIndex = 7
        Me.cmdCancelAlta.Visible = False
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.Location = New System.Drawing.Point(189, 29)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.AdvancedModeOptions.Label = "Almacen:"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueAlmacen.Size = New System.Drawing.Size(141, 36)
        Me.slueAlmacen.TabIndex = 1710
        Me.slueAlmacen.Tag = ""
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'cmdSalirDetalles
        '
        Me.cmdSalirDetalles.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdSalirDetalles.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSalirDetalles.ImageOptions.SvgImage = CType(resources.GetObject("cmdSalirDetalles.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSalirDetalles.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSalirDetalles.Location = New System.Drawing.Point(2, 2)
        Me.cmdSalirDetalles.Name = "cmdSalirDetalles"
        Me.cmdSalirDetalles.Size = New System.Drawing.Size(27, 26)
        Me.cmdSalirDetalles.TabIndex = 1686
        '
        'picImage
        '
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
        '
        'chkLote
        '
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
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(2, 176)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1293, 2)
        Me.LabelControl4.TabIndex = 1722
        '
        'TabPane1
        '
        Me.TabPane1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TabPane1.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TabPane1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TabPane1.Location = New System.Drawing.Point(1295, 2)
        Me.TabPane1.Name = "TabPane1"
        Me.TabPane1.SelectedTabPage = Me.XtraTabPage2
        Me.TabPane1.Size = New System.Drawing.Size(471, 176)
        Me.TabPane1.TabIndex = 1723
        Me.TabPane1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage2})
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.GridHisto)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(469, 152)
        Me.XtraTabPage2.Text = "Histórico de Precios en Facturas"
        '
        'GridHisto
        '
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
        '
        'GridHistoView
        '
        Me.GridHistoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridHistoBand})
        Me.GridHistoView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridHistoView.GridControl = Me.GridHisto
        Me.GridHistoView.Name = "GridHistoView"
        Me.GridHistoView.OptionsFilter.DefaultFilterEditorView = DevExpress.XtraEditors.FilterEditorViewMode.Table
        Me.GridHistoView.OptionsFind.FindDelay = 100
        Me.GridHistoView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridHistoView.OptionsFind.SearchInPreview = True
        Me.GridHistoView.OptionsView.ShowGroupPanel = False
        '
        'GridHistoBand
        '
        Me.GridHistoBand.Name = "GridHistoBand"
        Me.GridHistoBand.VisibleIndex = 0
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.LabelControl7)
        Me.PanelControl5.Controls.Add(Me.memNotasInfo)
        Me.PanelControl5.Controls.Add(Me.btnActuFechas)
        Me.PanelControl5.Controls.Add(Me.dtFechaInicio)
        Me.PanelControl5.Controls.Add(Me.chkContabilizada)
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
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl7.LineVisible = True
        Me.LabelControl7.Location = New System.Drawing.Point(2, 228)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(1764, 2)
        Me.LabelControl7.TabIndex = 1914
        '
        'memNotasInfo
        '
        Me.memNotasInfo.Location = New System.Drawing.Point(1084, 118)
        Me.memNotasInfo.Name = "memNotasInfo"
        Me.memNotasInfo.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInfo.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInfo.Properties.AdvancedModeOptions.Label = "Información:"
        Me.memNotasInfo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memNotasInfo.Properties.Appearance.Options.UseFont = True
        Me.memNotasInfo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInfo.Size = New System.Drawing.Size(346, 101)
        Me.memNotasInfo.TabIndex = 1913
        Me.memNotasInfo.Tag = "strInfo"
        Me.memNotasInfo.ToolTipTitle = "Información"
        '
        'btnActuFechas
        '
        Me.btnActuFechas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActuFechas.Appearance.Options.UseFont = True
        Me.btnActuFechas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnActuFechas.ImageOptions.SvgImage = CType(resources.GetObject("btnActuFechas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnActuFechas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnActuFechas.Location = New System.Drawing.Point(733, 88)
        Me.btnActuFechas.Name = "btnActuFechas"
        Me.btnActuFechas.Size = New System.Drawing.Size(27, 26)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.Text = "Iguala la Fecha de Inicio y Fin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "en todas las Líneas de detalle"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnActuFechas.SuperTip = SuperToolTip1
        Me.btnActuFechas.TabIndex = 1912
        '
        'dtFechaInicio
        '
        Me.dtFechaInicio.EditValue = ""
        Me.dtFechaInicio.EnterMoveNextControl = True
        Me.dtFechaInicio.Location = New System.Drawing.Point(657, 118)
        Me.dtFechaInicio.Name = "dtFechaInicio"
        Me.dtFechaInicio.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.dtFechaInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaInicio.Properties.Appearance.Options.UseFont = True
        Me.dtFechaInicio.Properties.AutoHeight = False
        Me.dtFechaInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFechaInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFechaInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaInicio.Properties.EditFormat.FormatString = ""
        Me.dtFechaInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaInicio.Properties.UseReadOnlyAppearance = False
        Me.dtFechaInicio.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaInicio.TabIndex = 1908
        Me.dtFechaInicio.Tag = "fecFechaSolicitud"
        Me.dtFechaInicio.ToolTipTitle = "Fecha de Inicio"
        '
        'chkContabilizada
        '
        Me.chkContabilizada.Enabled = False
        Me.chkContabilizada.Location = New System.Drawing.Point(1477, 170)
        Me.chkContabilizada.Name = "chkContabilizada"
        Me.chkContabilizada.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkContabilizada.Properties.Appearance.Options.UseFont = True
        Me.chkContabilizada.Properties.Caption = "Contabilizada"
        Me.chkContabilizada.Properties.ReadOnly = True
        Me.chkContabilizada.Size = New System.Drawing.Size(181, 20)
        Me.chkContabilizada.TabIndex = 1894
        Me.chkContabilizada.Tag = "bolContabilizada"
        Me.chkContabilizada.Visible = False
        '
        'txtNumero
        '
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
        Me.txtNumero.TabIndex = 1906
        Me.txtNumero.Tag = ""
        Me.txtNumero.ToolTipTitle = "Número Documento"
        '
        'dtFecha
        '
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(568, 118)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.AdvancedModeOptions.Label = "Fecha:"
        Me.dtFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Properties.Appearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.EditFormat.FormatString = ""
        Me.dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.UseReadOnlyAppearance = False
        Me.dtFecha.Size = New System.Drawing.Size(84, 36)
        Me.dtFecha.TabIndex = 1907
        Me.dtFecha.Tag = "fecFecha"
        Me.dtFecha.ToolTipTitle = "Fecha Documento"
        '
        'dtFechaDevol
        '
        Me.dtFechaDevol.EditValue = ""
        Me.dtFechaDevol.EnterMoveNextControl = True
        Me.dtFechaDevol.Location = New System.Drawing.Point(746, 118)
        Me.dtFechaDevol.Name = "dtFechaDevol"
        Me.dtFechaDevol.Properties.AdvancedModeOptions.Label = "Fin:"
        Me.dtFechaDevol.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaDevol.Properties.Appearance.Options.UseFont = True
        Me.dtFechaDevol.Properties.AutoHeight = False
        Me.dtFechaDevol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFechaDevol.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFechaDevol.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaDevol.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaDevol.Properties.EditFormat.FormatString = ""
        Me.dtFechaDevol.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaDevol.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaDevol.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaDevol.Properties.UseReadOnlyAppearance = False
        Me.dtFechaDevol.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaDevol.TabIndex = 1911
        Me.dtFechaDevol.Tag = "fecFechaEntrega"
        Me.dtFechaDevol.ToolTipTitle = "Fecha Fin"
        '
        'slueSerie
        '
        Me.slueSerie.EditValue = ""
        Me.slueSerie.Location = New System.Drawing.Point(400, 118)
        Me.slueSerie.Name = "slueSerie"
        Me.slueSerie.Properties.AccessibleName = "TEXTO"
        Me.slueSerie.Properties.AdvancedModeOptions.Label = "Serie:"
        Me.slueSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerie.Properties.Appearance.Options.UseFont = True
        Me.slueSerie.Properties.AutoHeight = False
        Me.slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.slueSerie.Properties.NullText = ""
        Me.slueSerie.Properties.PopupView = Me.slueViewSerie
        Me.slueSerie.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerie.Size = New System.Drawing.Size(56, 36)
        Me.slueSerie.TabIndex = 1910
        Me.slueSerie.Tag = "strSerie"
        Me.slueSerie.ToolTipTitle = "Serie del Documento"
        '
        'slueViewSerie
        '
        Me.slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerie.Name = "slueViewSerie"
        Me.slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerie.OptionsView.ShowGroupPanel = False
        '
        'txtAño
        '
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
        Me.txtAño.TabIndex = 1909
        Me.txtAño.Tag = ""
        Me.txtAño.ToolTipTitle = "Año del Documento"
        '
        'TileNavPane2
        '
        Me.TileNavPane2.Buttons.Add(Me.lblAlquiler)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(519, 78)
        Me.TileNavPane2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(155, 25)
        Me.TileNavPane2.TabIndex = 1905
        Me.TileNavPane2.Text = "1"
        '
        'lblAlquiler
        '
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
        '
        'chkImpreso
        '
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
        Me.chkImpreso.TabIndex = 1897
        Me.chkImpreso.Tag = "bolImpresa"
        Me.chkImpreso.ToolTipTitle = "Documento Impreso"
        Me.chkImpreso.Visible = False
        '
        'TileNavPane3
        '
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
        Me.TileNavPane3.TabIndex = 1900
        Me.TileNavPane3.Text = "1"
        '
        'cmdFicha
        '
        Me.cmdFicha.Caption = Nothing
        Me.cmdFicha.ImageOptions.SvgImage = CType(resources.GetObject("cmdFicha.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFicha.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdFicha.Name = "cmdFicha"
        Me.cmdFicha.Padding = New System.Windows.Forms.Padding(9)
        ToolTipTitleItem2.Text = "Acción:"
        ToolTipItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage12"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Ir a la Ficha"
        SuperToolTip3.Items.Add(ToolTipTitleItem2)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip3.Items.Add(ToolTipItem2)
        Me.cmdFicha.SuperTip = SuperToolTip3
        '
        'nbCambioEmpresa
        '
        Me.nbCambioEmpresa.Caption = Nothing
        Me.nbCambioEmpresa.ImageOptions.Image = CType(resources.GetObject("nbCambioEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.nbCambioEmpresa.Name = "nbCambioEmpresa"
        Me.nbCambioEmpresa.Padding = New System.Windows.Forms.Padding(3)
        ToolTipTitleItem3.Text = "Acción:"
        ToolTipItem3.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem3.Text = "Cambiar Empresa"
        SuperToolTip6.Items.Add(ToolTipTitleItem3)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipItem3)
        Me.nbCambioEmpresa.SuperTip = SuperToolTip6
        '
        'nbAltaCliPro
        '
        Me.nbAltaCliPro.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbAltaCliPro.Caption = Nothing
        Me.nbAltaCliPro.ImageOptions.SvgImage = CType(resources.GetObject("nbAltaCliPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAltaCliPro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAltaCliPro.Name = "nbAltaCliPro"
        ToolTipTitleItem14.Text = "Acción:"
        ToolTipItem15.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage13"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem15.Text = "Dar de Alta Empresa"
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem14)
        SuperToolTip7.Items.Add(ToolTipItem15)
        Me.nbAltaCliPro.SuperTip = SuperToolTip7
        Me.nbAltaCliPro.Visible = False
        '
        'nbCliPro
        '
        Me.nbCliPro.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbCliPro.Caption = Nothing
        Me.nbCliPro.ImageOptions.SvgImage = CType(resources.GetObject("nbCliPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCliPro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCliPro.Name = "nbCliPro"
        Me.nbCliPro.Padding = New System.Windows.Forms.Padding(9)
        ToolTipTitleItem15.Text = "Acción:"
        ToolTipItem16.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage14"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Recargar Nombre de Empresas"
        SuperToolTip9.Items.Add(ToolTipTitleItem15)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem15)
        SuperToolTip9.Items.Add(ToolTipItem16)
        Me.nbCliPro.SuperTip = SuperToolTip9
        '
        'nbActuNomCliente
        '
        Me.nbActuNomCliente.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbActuNomCliente.Caption = Nothing
        Me.nbActuNomCliente.ImageOptions.SvgImage = CType(resources.GetObject("nbActuNomCliente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbActuNomCliente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbActuNomCliente.Name = "nbActuNomCliente"
        Me.nbActuNomCliente.Padding = New System.Windows.Forms.Padding(9)
        ToolTipItem22.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipItem22.Appearance.Options.UseFont = True
        ToolTipItem22.Text = "Acción:"
        ToolTipItem23.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage15"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem23.Text = "Unificar Nombres en los Documentos " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Iguala el Nombre del Documentos al de la Ficha"
        SuperToolTip8.Items.Add(ToolTipItem22)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem22)
        SuperToolTip8.Items.Add(ToolTipItem23)
        Me.nbActuNomCliente.SuperTip = SuperToolTip8
        '
        'txtSuDocumento
        '
        Me.txtSuDocumento.EditValue = ""
        Me.txtSuDocumento.EnterMoveNextControl = True
        Me.txtSuDocumento.Location = New System.Drawing.Point(875, 183)
        Me.txtSuDocumento.Name = "txtSuDocumento"
        Me.txtSuDocumento.Properties.AdvancedModeOptions.Label = "Su Nº Documento:"
        Me.txtSuDocumento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSuDocumento.Properties.Appearance.Options.UseFont = True
        Me.txtSuDocumento.Properties.AutoHeight = False
        Me.txtSuDocumento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSuDocumento.Properties.UseReadOnlyAppearance = False
        Me.txtSuDocumento.Size = New System.Drawing.Size(170, 36)
        Me.txtSuDocumento.TabIndex = 1742
        Me.txtSuDocumento.Tag = "strSuDocumento"
        CType(Me.dtFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCoeficientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCoeficientesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasAlq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GridHisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridHistoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.LabelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memNotasInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkContabilizada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TileNavPane2.ResumeLayout(False)
        CType(Me.lblAlquiler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImpreso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TileNavPane3.ResumeLayout(False)
        CType(Me.cmdFicha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nbCambioEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nbAltaCliPro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nbCliPro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nbActuNomCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSuDocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
