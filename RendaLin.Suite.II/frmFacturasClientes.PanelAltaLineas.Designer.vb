Partial Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFacturasClientes))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        slueViewGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewGrupoRef.OptionsView.ShowGroupPanel = False
        slueSubGrupoRef.EditValue = ""
        slueSubGrupoRef.Location = New System.Drawing.Point(300, 67)
        slueSubGrupoRef.Name = "slueSubGrupoRef"
        slueSubGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueSubGrupoRef.Properties.Appearance.Options.UseFont = True
        slueSubGrupoRef.Properties.AutoHeight = False
        slueSubGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueSubGrupoRef.Properties.NullText = ""
        slueSubGrupoRef.Properties.PopupView = slueViewSubGrupoRef
        slueSubGrupoRef.Size = New System.Drawing.Size(24, 36)
        slueSubGrupoRef.TabIndex = 1618
        slueSubGrupoRef.Tag = ""
        slueViewSubGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewSubGrupoRef.Name = "slueViewSubGrupoRef"
        slueViewSubGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewSubGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewSubGrupoRef.OptionsView.ShowGroupPanel = False
        cmdGruposDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        cmdGruposDoc.Appearance.Options.UseFont = True
        cmdGruposDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdGruposDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdGruposDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdGruposDoc.Location = New System.Drawing.Point(133, 0)
        cmdGruposDoc.Name = "cmdGruposDoc"
        cmdGruposDoc.Size = New System.Drawing.Size(191, 23)
        cmdGruposDoc.TabIndex = 1643
        cmdGruposDoc.Text = "Resumen de Grupos Utilizados"
        cmdGruposDoc.ToolTip = "Muestra los Grupos y SubGrupos de Referencias del Documento"
        btnOK.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        btnOK.Appearance.Options.UseFont = True
        btnOK.Appearance.Options.UseTextOptions = True
        btnOK.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        btnOK.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        btnOK.ImageOptions.SvgImage = CType(resources.GetObject("btnOK.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnOK.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnOK.Location = New System.Drawing.Point(1217, 29)
        btnOK.Name = "btnOK"
        btnOK.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnOK.Size = New System.Drawing.Size(27, 36)
        btnOK.TabIndex = 6
        btnOK.Visible = False
        txtReferencia.EditValue = ""
        txtReferencia.Location = New System.Drawing.Point(402, 29)
        txtReferencia.Name = "txtReferencia"
        txtReferencia.Properties.AdvancedModeOptions.Label = "Referencia:"
        txtReferencia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtReferencia.Properties.Appearance.Options.UseFont = True
        txtReferencia.Properties.AutoHeight = False
        txtReferencia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtReferencia.Size = New System.Drawing.Size(153, 36)
        txtReferencia.TabIndex = 1
        txtReferencia.Tag = ""
        lblInfoDtos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        lblInfoDtos.Appearance.Options.UseFont = True
        lblInfoDtos.Appearance.Options.UseTextOptions = True
        lblInfoDtos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        lblInfoDtos.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lblInfoDtos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        lblInfoDtos.LineLocation = DevExpress.XtraEditors.LineLocation.Top
        lblInfoDtos.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        lblInfoDtos.Location = New System.Drawing.Point(383, 68)
        lblInfoDtos.Name = "lblInfoDtos"
        lblInfoDtos.Size = New System.Drawing.Size(0, 15)
        lblInfoDtos.TabIndex = 1711
        txtPorDto.EditValue = "0"
        txtPorDto.Location = New System.Drawing.Point(1089, 29)
        txtPorDto.Name = "txtPorDto"
        txtPorDto.Properties.AccessibleName = "Porcentaje"
        txtPorDto.Properties.AdvancedModeOptions.Label = "Dto.:"
        txtPorDto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtPorDto.Properties.Appearance.Options.UseFont = True
        txtPorDto.Properties.Appearance.Options.UseTextOptions = True
        txtPorDto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorDto.Properties.AutoHeight = False
        txtPorDto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorDto.Properties.NullText = "0"
        txtPorDto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtPorDto.Size = New System.Drawing.Size(53, 36)
        txtPorDto.TabIndex = 5
        txtPorDto.Tag = ""
        txtCantidad.EditValue = "0"
        txtCantidad.EnterMoveNextControl = True
        txtCantidad.Location = New System.Drawing.Point(955, 29)
        txtCantidad.Name = "txtCantidad"
        txtCantidad.Properties.AccessibleName = "Cantidad"
        txtCantidad.Properties.AdvancedModeOptions.Label = "Cantidad:"
        txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCantidad.Properties.Appearance.Options.UseFont = True
        txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtCantidad.Properties.AutoHeight = False
        txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtCantidad.Properties.NullText = "0"
        txtCantidad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCantidad.Size = New System.Drawing.Size(59, 36)
        txtCantidad.TabIndex = 3
        txtCantidad.Tag = ""
        seTarifa.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seTarifa.Location = New System.Drawing.Point(336, 29)
        seTarifa.Name = "seTarifa"
        seTarifa.Properties.AccessibleName = "Entero"
        seTarifa.Properties.AdvancedModeOptions.Label = "Tarifa:"
        seTarifa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        seTarifa.Properties.Appearance.Options.UseFont = True
        seTarifa.Properties.AutoHeight = False
        seTarifa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seTarifa.Properties.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        seTarifa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        seTarifa.Size = New System.Drawing.Size(59, 36)
        seTarifa.TabIndex = 1692
        txtImporte.EditValue = 0
        txtImporte.Enabled = False
        txtImporte.Location = New System.Drawing.Point(1148, 29)
        txtImporte.Name = "txtImporte"
        txtImporte.Properties.AccessibleName = "Importe"
        txtImporte.Properties.AdvancedModeOptions.Label = "Importe:"
        txtImporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtImporte.Properties.Appearance.Options.UseFont = True
        txtImporte.Properties.Appearance.Options.UseTextOptions = True
        txtImporte.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporte.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        txtImporte.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtImporte.Properties.AutoHeight = False
        txtImporte.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporte.Properties.NullText = "0"
        txtImporte.Properties.ReadOnly = True
        txtImporte.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtImporte.Size = New System.Drawing.Size(63, 36)
        txtImporte.TabIndex = 1697
        txtImporte.Tag = ""
        GrupoDiasAlq.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GrupoDiasAlq.Controls.Add(chkAplicarCoef)
        GrupoDiasAlq.Controls.Add(dtInicio)
        GrupoDiasAlq.Controls.Add(dtFin)
        GrupoDiasAlq.Controls.Add(slueCoeficientes)
        GrupoDiasAlq.Controls.Add(txtDiasAlq)
        GrupoDiasAlq.Location = New System.Drawing.Point(1020, 70)
        GrupoDiasAlq.Name = "GrupoDiasAlq"
        GrupoDiasAlq.ShowCaption = False
        GrupoDiasAlq.Size = New System.Drawing.Size(208, 100)
        GrupoDiasAlq.TabIndex = 1709
        GrupoDiasAlq.Visible = False
        chkAplicarCoef.EditValue = True
        chkAplicarCoef.Location = New System.Drawing.Point(103, 61)
        chkAplicarCoef.Name = "chkAplicarCoef"
        chkAplicarCoef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkAplicarCoef.Properties.Appearance.Options.UseFont = True
        chkAplicarCoef.Properties.Appearance.Options.UseTextOptions = True
        chkAplicarCoef.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkAplicarCoef.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkAplicarCoef.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkAplicarCoef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkAplicarCoef.Properties.Caption = "Aplicar Coeficiente"
        chkAplicarCoef.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkAplicarCoef.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkAplicarCoef.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkAplicarCoef.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        chkAplicarCoef.Size = New System.Drawing.Size(85, 34)
        chkAplicarCoef.TabIndex = 1608
        chkAplicarCoef.Tag = ""
        dtInicio.EditValue = ""
        dtInicio.EnterMoveNextControl = True
        dtInicio.Location = New System.Drawing.Point(0, 14)
        dtInicio.Name = "dtInicio"
        dtInicio.Properties.AdvancedModeOptions.Label = "F. Inicio:"
        dtInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        dtInicio.Properties.Appearance.Options.UseFont = True
        dtInicio.Properties.AutoHeight = False
        dtInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtInicio.Properties.DisplayFormat.FormatString = ""
        dtInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtInicio.Properties.EditFormat.FormatString = ""
        dtInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtInicio.Properties.UseReadOnlyAppearance = False
        dtInicio.Size = New System.Drawing.Size(84, 36)
        dtInicio.TabIndex = 1726
        dtInicio.Tag = ""
        dtFin.EditValue = ""
        dtFin.EnterMoveNextControl = True
        dtFin.Location = New System.Drawing.Point(88, 14)
        dtFin.Name = "dtFin"
        dtFin.Properties.AdvancedModeOptions.Label = "F. Fin:"
        dtFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        dtFin.Properties.Appearance.Options.UseFont = True
        dtFin.Properties.AutoHeight = False
        dtFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFin.Properties.DisplayFormat.FormatString = ""
        dtFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFin.Properties.EditFormat.FormatString = ""
        dtFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtFin.Properties.UseReadOnlyAppearance = False
        dtFin.Size = New System.Drawing.Size(84, 36)
        dtFin.TabIndex = 1729
        dtFin.Tag = ""
        slueCoeficientes.EditValue = ""
        slueCoeficientes.Location = New System.Drawing.Point(36, 60)
        slueCoeficientes.Name = "slueCoeficientes"
        slueCoeficientes.Properties.AdvancedModeOptions.Label = "Coef.:"
        slueCoeficientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueCoeficientes.Properties.Appearance.Options.UseFont = True
        slueCoeficientes.Properties.AutoHeight = False
        slueCoeficientes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueCoeficientes.Properties.NullText = ""
        slueCoeficientes.Properties.PopupView = slueCoeficientesView
        slueCoeficientes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueCoeficientes.Size = New System.Drawing.Size(56, 36)
        slueCoeficientes.TabIndex = 1621
        slueCoeficientes.Tag = ""
        slueCoeficientesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueCoeficientesView.Name = "slueCoeficientesView"
        slueCoeficientesView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueCoeficientesView.OptionsSelection.EnableAppearanceFocusedCell = False
        slueCoeficientesView.OptionsView.ShowGroupPanel = False
        txtDiasAlq.EditValue = ""
        txtDiasAlq.EnterMoveNextControl = True
        txtDiasAlq.Location = New System.Drawing.Point(0, 60)
        txtDiasAlq.Name = "txtDiasAlq"
        txtDiasAlq.Properties.AccessibleName = "Entero"
        txtDiasAlq.Properties.AdvancedModeOptions.Label = "Días:"
        txtDiasAlq.Properties.AutoHeight = False
        txtDiasAlq.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtDiasAlq.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtDiasAlq.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtDiasAlq.Properties.MaskSettings.Set("mask", "d")
        txtDiasAlq.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDiasAlq.Size = New System.Drawing.Size(32, 36)
        txtDiasAlq.TabIndex = 1725
        txtDiasAlq.Tag = ""
        txtPrecio.EditValue = 0
        txtPrecio.EnterMoveNextControl = True
        txtPrecio.Location = New System.Drawing.Point(1020, 29)
        txtPrecio.Name = "txtPrecio"
        txtPrecio.Properties.AccessibleName = "Precio"
        txtPrecio.Properties.AdvancedModeOptions.Label = "Precio:"
        txtPrecio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtPrecio.Properties.Appearance.Options.UseFont = True
        txtPrecio.Properties.Appearance.Options.UseTextOptions = True
        txtPrecio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPrecio.Properties.AutoHeight = False
        txtPrecio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPrecio.Properties.NullText = "0"
        txtPrecio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtPrecio.Size = New System.Drawing.Size(63, 36)
        txtPrecio.TabIndex = 4
        txtPrecio.Tag = ""
        cmdCancelAlta.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        cmdCancelAlta.Appearance.Options.UseFont = True
        cmdCancelAlta.Appearance.Options.UseTextOptions = True
        cmdCancelAlta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        cmdCancelAlta.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        cmdCancelAlta.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelAlta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdCancelAlta.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdCancelAlta.Location = New System.Drawing.Point(1249, 29)
        cmdCancelAlta.Name = "cmdCancelAlta"
        cmdCancelAlta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        cmdCancelAlta.Size = New System.Drawing.Size(27, 36)
        cmdCancelAlta.TabIndex = 7
        cmdCancelAlta.Visible = False
        slueAlmacen.EditValue = ""
        slueAlmacen.Location = New System.Drawing.Point(189, 29)
        slueAlmacen.Name = "slueAlmacen"
        slueAlmacen.Properties.AdvancedModeOptions.Label = "Almacen:"
        slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueAlmacen.Properties.Appearance.Options.UseFont = True
        slueAlmacen.Properties.AutoHeight = False
        slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueAlmacen.Properties.NullText = ""
        slueAlmacen.Properties.PopupView = slueViewAlmacen
        slueAlmacen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueAlmacen.Size = New System.Drawing.Size(141, 36)
        slueAlmacen.TabIndex = 1710
        slueAlmacen.Tag = ""
        slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewAlmacen.Name = "slueViewAlmacen"
        slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewAlmacen.OptionsView.ShowGroupPanel = False
        cmdSalirDetalles.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        cmdSalirDetalles.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        cmdSalirDetalles.ImageOptions.SvgImage = CType(resources.GetObject("cmdSalirDetalles.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdSalirDetalles.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdSalirDetalles.Location = New System.Drawing.Point(2, 2)
        cmdSalirDetalles.Name = "cmdSalirDetalles"
        cmdSalirDetalles.Size = New System.Drawing.Size(27, 26)
        cmdSalirDetalles.TabIndex = 1686
        picImage.Cursor = System.Windows.Forms.Cursors.Default
        picImage.Location = New System.Drawing.Point(2, 29)
        picImage.Name = "picImage"
        picImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        picImage.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopLeft
        picImage.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        picImage.Properties.ShowMenu = False
        picImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        picImage.Size = New System.Drawing.Size(183, 147)
        picImage.TabIndex = 1649
        picImage.Tag = ""
        picImage.Visible = False
        chkLote.Enabled = False
        chkLote.EnterMoveNextControl = True
        chkLote.Location = New System.Drawing.Point(508, 8)
        chkLote.Name = "chkLote"
        chkLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkLote.Properties.Appearance.Options.UseFont = True
        chkLote.Properties.AutoHeight = False
        chkLote.Properties.AutoWidth = True
        chkLote.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkLote.Properties.Caption = "Lote"
        chkLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        chkLote.Size = New System.Drawing.Size(47, 18)
        chkLote.TabIndex = 1706
        chkLote.Tag = ""
        chkLote.Visible = False
        LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        LabelControl4.LineVisible = True
        LabelControl4.Location = New System.Drawing.Point(2, 176)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New System.Drawing.Size(1293, 2)
        LabelControl4.TabIndex = 1722
        TabPane1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        TabPane1.Dock = System.Windows.Forms.DockStyle.Right
        TabPane1.Location = New System.Drawing.Point(1295, 2)
        TabPane1.Name = "TabPane1"
        TabPane1.SelectedTabPage = XtraTabPage2
        TabPane1.Size = New System.Drawing.Size(471, 176)
        TabPane1.TabIndex = 1691
        TabPane1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {XtraTabPage2})
        XtraTabPage2.Controls.Add(GridHisto)
        XtraTabPage2.Name = "XtraTabPage2"
        XtraTabPage2.Size = New System.Drawing.Size(469, 152)
        XtraTabPage2.Text = "Histórico de Precios en Facturas"
        GridHisto.AllowDrop = True
        GridHisto.Dock = System.Windows.Forms.DockStyle.Fill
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
        GridHisto.Location = New System.Drawing.Point(0, 0)
        GridHisto.MainView = GridHistoView
        GridHisto.Name = "GridHisto"
        GridHisto.Size = New System.Drawing.Size(469, 152)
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
        NavigationPage7.Appearance.BackColor = System.Drawing.Color.Gold
        NavigationPage7.Appearance.Options.UseBackColor = True
        NavigationPage7.Caption = "NavigationPage7"
        NavigationPage7.Controls.Add(txtBiCat)
        NavigationPage7.Controls.Add(LabelControl53)
        NavigationPage7.Controls.Add(LabelControl36)
        NavigationPage7.Controls.Add(txtNumPresuCat)
        NavigationPage7.Controls.Add(cboCategoria)
        NavigationPage7.Controls.Add(LabelControl20)
        NavigationPage7.Name = "NavigationPage7"
        NavigationPage7.Size = New System.Drawing.Size(1768, 180)
        txtBiCat.EditValue = ""
        txtBiCat.Enabled = False
        txtBiCat.EnterMoveNextControl = True
        txtBiCat.Location = New System.Drawing.Point(536, 96)
        txtBiCat.Name = "txtBiCat"
        txtBiCat.Properties.AccessibleName = "Importe"
        txtBiCat.Properties.Appearance.Options.UseTextOptions = True
        txtBiCat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtBiCat.Properties.AutoHeight = False
        txtBiCat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtBiCat.Properties.NullText = "0"
        txtBiCat.Properties.ReadOnly = True
        txtBiCat.Size = New System.Drawing.Size(82, 23)
        txtBiCat.TabIndex = 1783
        txtBiCat.Tag = ""
        LabelControl53.Appearance.BackColor = System.Drawing.Color.Gold
        LabelControl53.Appearance.ForeColor = System.Drawing.Color.DimGray
        LabelControl53.Appearance.Options.UseBackColor = True
        LabelControl53.Appearance.Options.UseFont = True
        LabelControl53.Appearance.Options.UseForeColor = True
        LabelControl53.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl53.Location = New System.Drawing.Point(536, 79)
        LabelControl53.Name = "LabelControl53"
        LabelControl53.Size = New System.Drawing.Size(78, 13)
        LabelControl53.TabIndex = 1784
        LabelControl53.Text = "Base Imponible"
        LabelControl36.Appearance.BackColor = System.Drawing.Color.Gold
        LabelControl36.Appearance.ForeColor = System.Drawing.Color.DimGray
        LabelControl36.Appearance.Options.UseBackColor = True
        LabelControl36.Appearance.Options.UseFont = True
        LabelControl36.Appearance.Options.UseForeColor = True
        LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl36.Location = New System.Drawing.Point(536, 38)
        LabelControl36.Name = "LabelControl36"
        LabelControl36.Size = New System.Drawing.Size(80, 13)
        LabelControl36.TabIndex = 1782
        LabelControl36.Text = "Nº Presupuesto"
        txtNumPresuCat.EditValue = ""
        txtNumPresuCat.Enabled = False
        txtNumPresuCat.EnterMoveNextControl = True
        txtNumPresuCat.Location = New System.Drawing.Point(536, 55)
        txtNumPresuCat.Name = "txtNumPresuCat"
        txtNumPresuCat.Properties.AutoHeight = False
        txtNumPresuCat.Properties.UseReadOnlyAppearance = False
        txtNumPresuCat.Size = New System.Drawing.Size(126, 23)
        txtNumPresuCat.TabIndex = 1781
        txtNumPresuCat.Tag = ""
        cboCategoria.EditValue = ""
        cboCategoria.Location = New System.Drawing.Point(694, 55)
        cboCategoria.Name = "cboCategoria"
        cboCategoria.Properties.AutoHeight = False
        cboCategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboCategoria.Size = New System.Drawing.Size(395, 23)
        cboCategoria.TabIndex = 1779
        cboCategoria.Tag = ""
        cboCategoria.ToolTipTitle = "Mes de no Pago"
        LabelControl20.Appearance.BackColor = System.Drawing.Color.Gold
        LabelControl20.Appearance.ForeColor = System.Drawing.Color.DimGray
        LabelControl20.Appearance.Options.UseBackColor = True
        LabelControl20.Appearance.Options.UseFont = True
        LabelControl20.Appearance.Options.UseForeColor = True
        LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl20.Location = New System.Drawing.Point(694, 36)
        LabelControl20.Name = "LabelControl20"
        LabelControl20.Size = New System.Drawing.Size(50, 13)
        LabelControl20.TabIndex = 1780
        LabelControl20.Text = "Categoría"
        PanelControl5.Controls.Add(btnActuFechas)
        PanelControl5.Controls.Add(LabelControl7)
        PanelControl5.Controls.Add(dtFechaInicio)
        PanelControl5.Controls.Add(chkContabilizada)
        PanelControl5.Controls.Add(txtNumero)
        PanelControl5.Controls.Add(dtFecha)
        PanelControl5.Controls.Add(dtFechaDevol)
        PanelControl5.Controls.Add(slueSerie)
        PanelControl5.Controls.Add(txtAño)
        PanelControl5.Controls.Add(TileNavPane2)
        PanelControl5.Controls.Add(chkImpreso)
        PanelControl5.Controls.Add(chkAsistenciaTecnica)
        PanelControl5.Controls.Add(TileNavPane3)
        PanelControl5.Controls.Add(chkEnviado)
        PanelControl5.Controls.Add(slueEvento)
        PanelControl5.Controls.Add(slueNombre)
        PanelControl5.Controls.Add(memNotas)
        PanelControl5.Controls.Add(TileNavPane4)
        PanelControl5.Controls.Add(memObservaciones)
        PanelControl5.Controls.Add(NavigationFrameDatos)
        PanelControl5.Controls.Add(PanelControl6)
        PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        PanelControl5.Location = New System.Drawing.Point(160, 0)
        PanelControl5.Name = "PanelControl5"
        PanelControl5.Size = New System.Drawing.Size(1768, 232)
        PanelControl5.TabIndex = 1799
        btnActuFechas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnActuFechas.Appearance.Options.UseFont = True
        btnActuFechas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        btnActuFechas.ImageOptions.SvgImage = CType(resources.GetObject("btnActuFechas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnActuFechas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnActuFechas.Location = New System.Drawing.Point(733, 88)
        btnActuFechas.Name = "btnActuFechas"
        btnActuFechas.Size = New System.Drawing.Size(27, 26)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage12"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.Text = "Iguala la Fecha de Inicio y Fin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "en todas las Líneas de detalle"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        btnActuFechas.SuperTip = SuperToolTip1
        btnActuFechas.TabIndex = 1893
        LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl7.Appearance.Options.UseFont = True
        LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        LabelControl7.LineVisible = True
        LabelControl7.Location = New System.Drawing.Point(2, 228)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New System.Drawing.Size(1764, 2)
        LabelControl7.TabIndex = 1892
        dtFechaInicio.EditValue = ""
        dtFechaInicio.EnterMoveNextControl = True
        dtFechaInicio.Location = New System.Drawing.Point(657, 118)
        dtFechaInicio.Name = "dtFechaInicio"
        dtFechaInicio.Properties.AdvancedModeOptions.Label = "Inicio:"
        dtFechaInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        dtFechaInicio.Size = New System.Drawing.Size(84, 36)
        dtFechaInicio.TabIndex = 1887
        dtFechaInicio.Tag = "fecFechaSolicitud"
        dtFechaInicio.ToolTipTitle = "Fecha de Inicio"
        chkContabilizada.Enabled = False
        chkContabilizada.Location = New System.Drawing.Point(1479, 145)
        chkContabilizada.Name = "chkContabilizada"
        chkContabilizada.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkContabilizada.Properties.Appearance.Options.UseFont = True
        chkContabilizada.Properties.Caption = "Contabilizada"
        chkContabilizada.Properties.ReadOnly = True
        chkContabilizada.Size = New System.Drawing.Size(181, 20)
        chkContabilizada.TabIndex = 1800
        chkContabilizada.Tag = "bolContabilizada"
        chkContabilizada.Visible = False
        txtNumero.EditValue = "0"
        txtNumero.Location = New System.Drawing.Point(508, 118)
        txtNumero.Name = "txtNumero"
        txtNumero.Properties.AccessibleName = "Entero"
        txtNumero.Properties.AdvancedModeOptions.Label = "Número:"
        txtNumero.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNumero.Properties.Appearance.Options.UseFont = True
        txtNumero.Properties.Appearance.Options.UseTextOptions = True
        txtNumero.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        txtNumero.Properties.AutoHeight = False
        txtNumero.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtNumero.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtNumero.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
    End Sub

End Class
