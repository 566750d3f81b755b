Partial Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPedidosClientes))
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.cmdGruposDoc.ToolTip = "Muestra los Grupos y SubGrupos de Referencias del Documento"
        Me.btnOK.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnOK.Appearance.Options.UseFont = True
        Me.btnOK.Appearance.Options.UseTextOptions = True
        Me.btnOK.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnOK.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOK.ImageOptions.SvgImage = CType(resources.GetObject("btnOK.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnOK.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnOK.Location = New System.Drawing.Point(1217, 29)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnOK.Size = New System.Drawing.Size(27, 36)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Visible = False
        Me.txtReferencia.EditValue = ""
        Me.txtReferencia.Location = New System.Drawing.Point(402, 29)
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Properties.AdvancedModeOptions.Label = "Referencia:"
        Me.txtReferencia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtReferencia.Properties.Appearance.Options.UseFont = True
        Me.txtReferencia.Properties.AutoHeight = False
        Me.txtReferencia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtReferencia.Size = New System.Drawing.Size(153, 36)
        Me.txtReferencia.TabIndex = 1
        Me.txtReferencia.Tag = ""
        Me.lblInfoDtos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblInfoDtos.Appearance.Options.UseFont = True
        Me.lblInfoDtos.Appearance.Options.UseTextOptions = True
        Me.lblInfoDtos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblInfoDtos.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInfoDtos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblInfoDtos.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.lblInfoDtos.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.lblInfoDtos.Location = New System.Drawing.Point(383, 68)
        Me.lblInfoDtos.Name = "lblInfoDtos"
        Me.lblInfoDtos.Size = New System.Drawing.Size(0, 15)
        Me.lblInfoDtos.TabIndex = 1711
        Me.txtPorDto.EditValue = "0"
        Me.txtPorDto.Location = New System.Drawing.Point(1089, 29)
        Me.txtPorDto.Name = "txtPorDto"
        Me.txtPorDto.Properties.AccessibleName = "Porcentaje"
        Me.txtPorDto.Properties.AdvancedModeOptions.Label = "Dto.:"
        Me.txtPorDto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorDto.Properties.Appearance.Options.UseFont = True
        Me.txtPorDto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorDto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorDto.Properties.AutoHeight = False
        Me.txtPorDto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorDto.Properties.NullText = "0"
        Me.txtPorDto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPorDto.Size = New System.Drawing.Size(53, 36)
        Me.txtPorDto.TabIndex = 5
        Me.txtPorDto.Tag = ""
        Me.txtCantidad.EditValue = "0"
        Me.txtCantidad.EnterMoveNextControl = True
        Me.txtCantidad.Location = New System.Drawing.Point(955, 29)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.AccessibleName = "Cantidad"
        Me.txtCantidad.Properties.AdvancedModeOptions.Label = "Cantidad:"
        Me.txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCantidad.Properties.Appearance.Options.UseFont = True
        Me.txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCantidad.Properties.NullText = "0"
        Me.txtCantidad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCantidad.Size = New System.Drawing.Size(59, 36)
        Me.txtCantidad.TabIndex = 3
        Me.txtCantidad.Tag = ""
        Me.seTarifa.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seTarifa.Location = New System.Drawing.Point(336, 29)
        Me.seTarifa.Name = "seTarifa"
        Me.seTarifa.Properties.AccessibleName = "Entero"
        Me.seTarifa.Properties.AdvancedModeOptions.Label = "Tarifa:"
        Me.seTarifa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.seTarifa.Properties.Appearance.Options.UseFont = True
        Me.seTarifa.Properties.AutoHeight = False
        Me.seTarifa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seTarifa.Properties.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.seTarifa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.seTarifa.Size = New System.Drawing.Size(59, 36)
        Me.seTarifa.TabIndex = 1692
        Me.txtImporte.EditValue = CType(0, Object)
        Me.txtImporte.Enabled = False
        Me.txtImporte.Location = New System.Drawing.Point(1148, 29)
        Me.txtImporte.Name = "txtImporte"
        Me.txtImporte.Properties.AccessibleName = "Importe"
        Me.txtImporte.Properties.AdvancedModeOptions.Label = "Importe:"
        Me.txtImporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporte.Properties.Appearance.Options.UseFont = True
        Me.txtImporte.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporte.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporte.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtImporte.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtImporte.Properties.AutoHeight = False
        Me.txtImporte.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporte.Properties.NullText = "0"
        Me.txtImporte.Properties.ReadOnly = True
        Me.txtImporte.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImporte.Size = New System.Drawing.Size(63, 36)
        Me.txtImporte.TabIndex = 1697
        Me.txtImporte.Tag = ""
        Me.GrupoDiasAlq.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GrupoDiasAlq.Controls.Add(Me.chkAplicarCoef)
        Me.GrupoDiasAlq.Controls.Add(Me.dtInicio)
        Me.GrupoDiasAlq.Controls.Add(Me.dtFin)
        Me.GrupoDiasAlq.Controls.Add(Me.slueCoeficientes)
        Me.GrupoDiasAlq.Controls.Add(Me.txtDiasAlq)
        Me.GrupoDiasAlq.Location = New System.Drawing.Point(1020, 70)
        Me.GrupoDiasAlq.Name = "GrupoDiasAlq"
        Me.GrupoDiasAlq.ShowCaption = False
        Me.GrupoDiasAlq.Size = New System.Drawing.Size(208, 100)
        Me.GrupoDiasAlq.TabIndex = 1709
        Me.GrupoDiasAlq.Visible = False
        Me.chkAplicarCoef.EditValue = True
        Me.chkAplicarCoef.Location = New System.Drawing.Point(103, 61)
        Me.chkAplicarCoef.Name = "chkAplicarCoef"
        Me.chkAplicarCoef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkAplicarCoef.Properties.Appearance.Options.UseFont = True
        Me.chkAplicarCoef.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAplicarCoef.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkAplicarCoef.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkAplicarCoef.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkAplicarCoef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkAplicarCoef.Properties.Caption = "Aplicar Coeficiente"
        Me.chkAplicarCoef.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAplicarCoef.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkAplicarCoef.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkAplicarCoef.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkAplicarCoef.Size = New System.Drawing.Size(85, 34)
        Me.chkAplicarCoef.TabIndex = 1608
        Me.chkAplicarCoef.Tag = ""
        Me.dtInicio.EditValue = ""
        Me.dtInicio.EnterMoveNextControl = True
        Me.dtInicio.Location = New System.Drawing.Point(0, 14)
        Me.dtInicio.Name = "dtInicio"
        Me.dtInicio.Properties.AdvancedModeOptions.Label = "F. Inicio:"
        Me.dtInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtInicio.Properties.Appearance.Options.UseFont = True
        Me.dtInicio.Properties.AutoHeight = False
        Me.dtInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtInicio.Properties.EditFormat.FormatString = ""
        Me.dtInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtInicio.Properties.UseReadOnlyAppearance = False
        Me.dtInicio.Size = New System.Drawing.Size(84, 36)
        Me.dtInicio.TabIndex = 1726
        Me.dtInicio.Tag = ""
        Me.dtFin.EditValue = ""
        Me.dtFin.EnterMoveNextControl = True
        Me.dtFin.Location = New System.Drawing.Point(88, 14)
        Me.dtFin.Name = "dtFin"
        Me.dtFin.Properties.AdvancedModeOptions.Label = "F. Fin:"
        Me.dtFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFin.Properties.Appearance.Options.UseFont = True
        Me.dtFin.Properties.AutoHeight = False
        Me.dtFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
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
        Me.slueCoeficientesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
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
        Me.txtPrecio.EditValue = CType(0, Object)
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
        Me.cmdCancelAlta.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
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
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        Me.cmdSalirDetalles.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdSalirDetalles.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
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
        Me.chkLote.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkLote.Properties.Caption = "Lote"
        Me.chkLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.chkLote.Size = New System.Drawing.Size(47, 18)
        Me.chkLote.TabIndex = 1706
        Me.chkLote.Tag = ""
        Me.chkLote.Visible = False
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(2, 176)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1293, 2)
        Me.LabelControl4.TabIndex = 1722
        Me.TabPane1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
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
        Me.lblStock.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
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
        Me.GridHistoView.OptionsFilter.DefaultFilterEditorView = DevExpress.XtraEditors.FilterEditorViewMode.VisualAndText
        Me.GridHistoView.OptionsFind.FindDelay = 100
        Me.GridHistoView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridHistoView.OptionsFind.SearchInPreview = True
        Me.GridHistoView.OptionsView.ShowGroupPanel = False
        Me.GridHistoBand.Name = "GridHistoBand"
        Me.GridHistoBand.VisibleIndex = 0
        Me.PanelControl5.Controls.Add(Me.LabelControl7)
        Me.PanelControl5.Controls.Add(Me.btnActuFechas)
        Me.PanelControl5.Controls.Add(Me.chkProvisional)
        Me.PanelControl5.Controls.Add(Me.picVerFirma)
        Me.PanelControl5.Controls.Add(Me.dtFechaInicio)
        Me.PanelControl5.Controls.Add(Me.txtNumero)
        Me.PanelControl5.Controls.Add(Me.dtFecha)
        Me.PanelControl5.Controls.Add(Me.dtFechaDevol)
        Me.PanelControl5.Controls.Add(Me.slueSerie)
        Me.PanelControl5.Controls.Add(Me.txtAño)
        Me.PanelControl5.Controls.Add(Me.TileNavPane2)
        Me.PanelControl5.Controls.Add(Me.chkImpreso)
        Me.PanelControl5.Controls.Add(Me.chkAsistenciaTecnica)
        Me.PanelControl5.Controls.Add(Me.TileNavPane3)
        Me.PanelControl5.Controls.Add(Me.chkEnviado)
        Me.PanelControl5.Controls.Add(Me.slueEvento)
        Me.PanelControl5.Controls.Add(Me.slueNombre)
        Me.PanelControl5.Controls.Add(Me.memNotas)
        Me.PanelControl5.Controls.Add(Me.TileNavPane4)
        Me.PanelControl5.Controls.Add(Me.memObservaciones)
        Me.PanelControl5.Controls.Add(Me.NavigationFrameDatos)
        Me.PanelControl5.Controls.Add(Me.PanelControl6)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(160, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1768, 232)
        Me.PanelControl5.TabIndex = 1799
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl7.LineVisible = True
        Me.LabelControl7.Location = New System.Drawing.Point(2, 228)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(1764, 2)
        Me.LabelControl7.TabIndex = 1856
        Me.btnActuFechas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActuFechas.Appearance.Options.UseFont = True
        Me.btnActuFechas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnActuFechas.ImageOptions.SvgImage = CType(resources.GetObject("btnActuFechas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnActuFechas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnActuFechas.Location = New System.Drawing.Point(733, 88)
        Me.btnActuFechas.Name = "btnActuFechas"
        Me.btnActuFechas.Size = New System.Drawing.Size(27, 26)
        ToolTipTitleItem10.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem10.Text = "Acción:"
        ToolTipItem10.Text = "Iguala la Fecha de Inicio y Fin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "en todas las Líneas de detalle"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.btnActuFechas.SuperTip = SuperToolTip10
        Me.btnActuFechas.TabIndex = 1855
        Me.chkProvisional.Enabled = False
        Me.chkProvisional.Location = New System.Drawing.Point(875, 184)
        Me.chkProvisional.Name = "chkProvisional"
        Me.chkProvisional.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkProvisional.Properties.Appearance.Options.UseFont = True
        Me.chkProvisional.Properties.Appearance.Options.UseTextOptions = True
        Me.chkProvisional.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkProvisional.Properties.AutoHeight = False
        Me.chkProvisional.Properties.Caption = "Pedido Provisional"
        Me.chkProvisional.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkProvisional.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkProvisional.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkProvisional.Size = New System.Drawing.Size(147, 19)
        Me.chkProvisional.TabIndex = 1854
        Me.chkProvisional.Tag = "bolProvisional"
        Me.chkProvisional.ToolTipTitle = "Pedido Provisional"
        Me.chkProvisional.Visible = False
        Me.picVerFirma.Cursor = System.Windows.Forms.Cursors.Default
        Me.picVerFirma.Location = New System.Drawing.Point(1630, 128)
        Me.picVerFirma.Name = "picVerFirma"
        Me.picVerFirma.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picVerFirma.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picVerFirma.Properties.ShowMenu = False
        Me.picVerFirma.Properties.ShowScrollBars = True
        Me.picVerFirma.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picVerFirma.Size = New System.Drawing.Size(138, 102)
        Me.picVerFirma.TabIndex = 1853
        Me.picVerFirma.Tag = ""
        Me.picVerFirma.Visible = False
        Me.dtFechaInicio.EditValue = ""
        Me.dtFechaInicio.EnterMoveNextControl = True
        Me.dtFechaInicio.Location = New System.Drawing.Point(659, 118)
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
        Me.dtFechaInicio.TabIndex = 1848
        Me.dtFechaInicio.Tag = "fecFechaSolicitud"
        Me.dtFechaInicio.ToolTipTitle = "Fecha de Inicio"
        Me.txtNumero.EditValue = "0"
        Me.txtNumero.Location = New System.Drawing.Point(510, 118)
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
        Me.txtNumero.TabIndex = 1846
        Me.txtNumero.Tag = ""
        Me.txtNumero.ToolTipTitle = "Número Documento"
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(570, 118)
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
        Me.dtFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.UseReadOnlyAppearance = False
        Me.dtFecha.Size = New System.Drawing.Size(84, 36)
        Me.dtFecha.TabIndex = 1847
        Me.dtFecha.Tag = "fecFecha"
        Me.dtFecha.ToolTipTitle = "Fecha Documento"
        Me.dtFechaDevol.EditValue = ""
        Me.dtFechaDevol.EnterMoveNextControl = True
        Me.dtFechaDevol.Location = New System.Drawing.Point(748, 118)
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
    End Sub
End Class
