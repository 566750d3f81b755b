Partial Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'chkNoModelo347
        '
        Me.chkNoModelo347.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkNoModelo347.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkNoModelo347.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkNoModelo347.Size = New System.Drawing.Size(253, 23)
        Me.chkNoModelo347.TabIndex = 1736
        Me.chkNoModelo347.Tag = "bNoMod347"
        Me.chkNoModelo347.ToolTipTitle = "No Incluir en el Modelo 347"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Location = New System.Drawing.Point(23, 80)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(80, 15)
        Me.LabelControl25.TabIndex = 1734
        Me.LabelControl25.Text = "Descuento por:"
        '
        'txtGastosGen2
        '
        Me.txtGastosGen2.EditValue = ""
        Me.txtGastosGen2.EnterMoveNextControl = True
        Me.txtGastosGen2.Location = New System.Drawing.Point(257, 160)
        Me.txtGastosGen2.Name = "txtGastosGen2"
        Me.txtGastosGen2.Properties.AccessibleName = "Porcentaje"
        Me.txtGastosGen2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGastosGen2.Properties.Appearance.Options.UseFont = True
        Me.txtGastosGen2.Properties.AutoHeight = False
        Me.txtGastosGen2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGastosGen2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGastosGen2.Properties.Mask.BeepOnError = True
        Me.txtGastosGen2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtGastosGen2.Properties.MaskSettings.Set("mask", "p")
        Me.txtGastosGen2.Properties.NullText = "0"
        Me.txtGastosGen2.Properties.ValidateOnEnterKey = True
        Me.txtGastosGen2.Size = New System.Drawing.Size(54, 23)
        Me.txtGastosGen2.TabIndex = 1732
        Me.txtGastosGen2.Tag = "numGastosGen2"
        Me.txtGastosGen2.ToolTipTitle = "Porcentje de Gastos Generales 2"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(241, 164)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(10, 15)
        Me.LabelControl15.TabIndex = 1733
        Me.LabelControl15.Text = "%"
        '
        'txtGastosGen1
        '
        Me.txtGastosGen1.EditValue = ""
        Me.txtGastosGen1.EnterMoveNextControl = True
        Me.txtGastosGen1.Location = New System.Drawing.Point(179, 160)
        Me.txtGastosGen1.Name = "txtGastosGen1"
        Me.txtGastosGen1.Properties.AccessibleName = "Porcentaje"
        Me.txtGastosGen1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGastosGen1.Properties.Appearance.Options.UseFont = True
        Me.txtGastosGen1.Properties.AutoHeight = False
        Me.txtGastosGen1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGastosGen1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGastosGen1.Properties.Mask.BeepOnError = True
        Me.txtGastosGen1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtGastosGen1.Properties.MaskSettings.Set("mask", "p")
        Me.txtGastosGen1.Properties.NullText = "0"
        Me.txtGastosGen1.Properties.ValidateOnEnterKey = True
        Me.txtGastosGen1.Size = New System.Drawing.Size(54, 23)
        Me.txtGastosGen1.TabIndex = 1730
        Me.txtGastosGen1.Tag = "numGastosGen1"
        Me.txtGastosGen1.ToolTipTitle = "Porcentje de Gastos Generales 1"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(319, 164)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(10, 15)
        Me.LabelControl11.TabIndex = 1731
        Me.LabelControl11.Text = "%"
        '
        'chkGastosGen
        '
        Me.chkGastosGen.EnterMoveNextControl = True
        Me.chkGastosGen.Location = New System.Drawing.Point(23, 160)
        Me.chkGastosGen.Name = "chkGastosGen"
        Me.chkGastosGen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGastosGen.Properties.Appearance.Options.UseFont = True
        Me.chkGastosGen.Properties.AutoHeight = False
        Me.chkGastosGen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkGastosGen.Properties.Caption = "Gastos Generales"
        Me.chkGastosGen.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkGastosGen.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkGastosGen.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkGastosGen.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkGastosGen.Size = New System.Drawing.Size(122, 23)
        Me.chkGastosGen.TabIndex = 1729
        Me.chkGastosGen.Tag = "bGastosGenerales"
        Me.chkGastosGen.ToolTipTitle = "Aplicar Gastos Generales"
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl48.Appearance.Options.UseFont = True
        Me.LabelControl48.Location = New System.Drawing.Point(23, 18)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(196, 15)
        Me.LabelControl48.TabIndex = 1727
        Me.LabelControl48.Text = "DESCUENTOS Y PRECIOS ESPECIALES"
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl46.Appearance.Options.UseFont = True
        Me.LabelControl46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl46.Location = New System.Drawing.Point(897, 52)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl46.TabIndex = 1400
        Me.LabelControl46.Text = "Tipo I.V.A."
        '
        'cboMesNcobro
        '
        Me.cboMesNcobro.EditValue = ""
        Me.cboMesNcobro.EnterMoveNextControl = True
        Me.cboMesNcobro.Location = New System.Drawing.Point(725, 48)
        Me.cboMesNcobro.Name = "cboMesNcobro"
        Me.cboMesNcobro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMesNcobro.Properties.Appearance.Options.UseFont = True
        Me.cboMesNcobro.Properties.AutoHeight = False
        Me.cboMesNcobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cboMesNcobro.Size = New System.Drawing.Size(98, 23)
        Me.cboMesNcobro.TabIndex = 66
        Me.cboMesNcobro.Tag = "strMesNcobro"
        Me.cboMesNcobro.ToolTipTitle = "Mes de no Pago"
        '
        'LabelControl61
        '
        Me.LabelControl61.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl61.Appearance.Options.UseFont = True
        Me.LabelControl61.Location = New System.Drawing.Point(623, 136)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(96, 15)
        Me.LabelControl61.TabIndex = 508
        Me.LabelControl61.Text = "Código Proveedor"
        '
        'txtImpMinPortePag
        '
        Me.txtImpMinPortePag.EditValue = ""
        Me.txtImpMinPortePag.EnterMoveNextControl = True
        Me.txtImpMinPortePag.Location = New System.Drawing.Point(503, 160)
        Me.txtImpMinPortePag.Name = "txtImpMinPortePag"
        Me.txtImpMinPortePag.Properties.AccessibleName = "Importe"
        Me.txtImpMinPortePag.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpMinPortePag.Properties.Appearance.Options.UseFont = True
        Me.txtImpMinPortePag.Properties.AutoHeight = False
        Me.txtImpMinPortePag.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpMinPortePag.Properties.Mask.BeepOnError = True
        Me.txtImpMinPortePag.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImpMinPortePag.Properties.MaskSettings.Set("mask", "d")
        Me.txtImpMinPortePag.Properties.NullText = "0"
        Me.txtImpMinPortePag.Properties.ValidateOnEnterKey = True
        Me.txtImpMinPortePag.Size = New System.Drawing.Size(62, 23)
        Me.txtImpMinPortePag.TabIndex = 70
        Me.txtImpMinPortePag.Tag = "numImpMinPortePag"
        Me.txtImpMinPortePag.ToolTipTitle = "Portes Gratis a"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl12.Location = New System.Drawing.Point(897, 108)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(72, 15)
        Me.LabelControl12.TabIndex = 564
        Me.LabelControl12.Text = "Cta. Contable"
        '
        'txtDiasCobro2
        '
        Me.txtDiasCobro2.EditValue = ""
        Me.txtDiasCobro2.EnterMoveNextControl = True
        Me.txtDiasCobro2.Location = New System.Drawing.Point(785, 76)
        Me.txtDiasCobro2.Name = "txtDiasCobro2"
        Me.txtDiasCobro2.Properties.AccessibleName = "Entero"
        Me.txtDiasCobro2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiasCobro2.Properties.Appearance.Options.UseFont = True
        Me.txtDiasCobro2.Properties.AutoHeight = False
        Me.txtDiasCobro2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDiasCobro2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDiasCobro2.Size = New System.Drawing.Size(38, 23)
        Me.txtDiasCobro2.TabIndex = 68
        Me.txtDiasCobro2.Tag = "numDiasCobro2"
        Me.txtDiasCobro2.ToolTipTitle = "Día 2 de Pago"
        '
        'txtCtaContable
        '
        Me.txtCtaContable.EditValue = ""
        Me.txtCtaContable.Enabled = False
        Me.txtCtaContable.EnterMoveNextControl = True
        Me.txtCtaContable.Location = New System.Drawing.Point(973, 104)
        Me.txtCtaContable.Name = "txtCtaContable"
        Me.txtCtaContable.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaContable.Properties.Appearance.Options.UseFont = True
        Me.txtCtaContable.Properties.AutoHeight = False
        Me.txtCtaContable.Properties.ReadOnly = True
        Me.txtCtaContable.Size = New System.Drawing.Size(98, 23)
        Me.txtCtaContable.TabIndex = 357
        Me.txtCtaContable.Tag = "strCtaContable"
        Me.txtCtaContable.ToolTipTitle = "Cuenta Contable"
        '
        'chkSoloContado
        '
        Me.chkSoloContado.EnterMoveNextControl = True
        Me.chkSoloContado.Location = New System.Drawing.Point(1302, 104)
        Me.chkSoloContado.Name = "chkSoloContado"
        Me.chkSoloContado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSoloContado.Properties.Appearance.Options.UseFont = True
        Me.chkSoloContado.Properties.AutoHeight = False
        Me.chkSoloContado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkSoloContado.Properties.Caption = "Contado"
        Me.chkSoloContado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSoloContado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSoloContado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSoloContado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkSoloContado.Size = New System.Drawing.Size(122, 23)
        Me.chkSoloContado.TabIndex = 74
        Me.chkSoloContado.Tag = "bolSoloContado"
        Me.chkSoloContado.ToolTipTitle = "Contado"
        '
        'chkDtoFamilia
        '
        Me.chkDtoFamilia.EnterMoveNextControl = True
        Me.chkDtoFamilia.Location = New System.Drawing.Point(180, 76)
        Me.chkDtoFamilia.Name = "chkDtoFamilia"
        Me.chkDtoFamilia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDtoFamilia.Properties.Appearance.Options.UseFont = True
        Me.chkDtoFamilia.Properties.AutoHeight = False
        Me.chkDtoFamilia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkDtoFamilia.Properties.Caption = "Familia"
        Me.chkDtoFamilia.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkDtoFamilia.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkDtoFamilia.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkDtoFamilia.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkDtoFamilia.Size = New System.Drawing.Size(68, 23)
        Me.chkDtoFamilia.TabIndex = 91
        Me.chkDtoFamilia.Tag = "bolDtoFamilia"
        Me.chkDtoFamilia.ToolTipTitle = "Aplicar Descuento de Familia"
        '
        'LabelControl59
        '
        Me.LabelControl59.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl59.Appearance.Options.UseFont = True
        Me.LabelControl59.Location = New System.Drawing.Point(410, 164)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(75, 15)
        Me.LabelControl59.TabIndex = 506
        Me.LabelControl59.Text = "Portes Gratis a"
        '
        'chkBloqueado
        '
        Me.chkBloqueado.EnterMoveNextControl = True
        Me.chkBloqueado.Location = New System.Drawing.Point(1302, 76)
        Me.chkBloqueado.Name = "chkBloqueado"
        Me.chkBloqueado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBloqueado.Properties.Appearance.Options.UseFont = True
        Me.chkBloqueado.Properties.AutoHeight = False
        Me.chkBloqueado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkBloqueado.Properties.Caption = "Bloqueado"
        Me.chkBloqueado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkBloqueado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkBloqueado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkBloqueado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkBloqueado.Size = New System.Drawing.Size(122, 23)
        Me.chkBloqueado.TabIndex = 73
        Me.chkBloqueado.Tag = "bolBloqueado"
        Me.chkBloqueado.ToolTipTitle = "Bloqueado"
        '
        'LabelControl58
        '
        Me.LabelControl58.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl58.Appearance.Options.UseFont = True
        Me.LabelControl58.Location = New System.Drawing.Point(623, 108)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(62, 15)
        Me.LabelControl58.TabIndex = 504
        Me.LabelControl58.Text = "Facturación"
        '
        'cboTipoFacturacion
        '
        Me.cboTipoFacturacion.EditValue = ""
        Me.cboTipoFacturacion.EnterMoveNextControl = True
        Me.cboTipoFacturacion.Location = New System.Drawing.Point(725, 104)
        Me.cboTipoFacturacion.Name = "cboTipoFacturacion"
        Me.cboTipoFacturacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTipoFacturacion.Properties.Appearance.Options.UseFont = True
        Me.cboTipoFacturacion.Properties.AutoHeight = False
        Me.cboTipoFacturacion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cboTipoFacturacion.Size = New System.Drawing.Size(98, 23)
        Me.cboTipoFacturacion.TabIndex = 69
        Me.cboTipoFacturacion.Tag = "strTipoFacturacion"
        Me.cboTipoFacturacion.ToolTipTitle = "Tipo de Facturación"
        '
        'LabelControl70
        '
        Me.LabelControl70.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl70.Appearance.Options.UseFont = True
        Me.LabelControl70.Location = New System.Drawing.Point(23, 52)
        Me.LabelControl70.Name = "LabelControl70"
        Me.LabelControl70.Size = New System.Drawing.Size(135, 15)
        Me.LabelControl70.TabIndex = 527
        Me.LabelControl70.Text = "Descuento por Referencia"
        '
        'LabelControl56
        '
        Me.LabelControl56.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl56.Appearance.Options.UseFont = True
        Me.LabelControl56.Location = New System.Drawing.Point(623, 52)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(89, 15)
        Me.LabelControl56.TabIndex = 499
        Me.LabelControl56.Text = "Mes de NO Pago"
        '
        'chkInactivo
        '
        Me.chkInactivo.EnterMoveNextControl = True
        Me.chkInactivo.Location = New System.Drawing.Point(1302, 48)
        Me.chkInactivo.Name = "chkInactivo"
        Me.chkInactivo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInactivo.Properties.Appearance.Options.UseFont = True
        Me.chkInactivo.Properties.AutoHeight = False
        Me.chkInactivo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkInactivo.Properties.Caption = "Inactivo"
        Me.chkInactivo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkInactivo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkInactivo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkInactivo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkInactivo.Size = New System.Drawing.Size(122, 23)
        Me.chkInactivo.TabIndex = 72
        Me.chkInactivo.Tag = "bolInactivo"
        Me.chkInactivo.ToolTipTitle = "Inactivo"
        '
        'chkMonoIva
        '
        Me.chkMonoIva.EnterMoveNextControl = True
        Me.chkMonoIva.Location = New System.Drawing.Point(897, 132)
        Me.chkMonoIva.Name = "chkMonoIva"
        Me.chkMonoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMonoIva.Properties.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.chkMonoIva.Properties.Appearance.Options.UseFont = True
        Me.chkMonoIva.Properties.Appearance.Options.UseForeColor = True
        Me.chkMonoIva.Properties.AutoHeight = False
        Me.chkMonoIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkMonoIva.Properties.Caption = "Utilizar este tipo de I.V.A. en Todos los Articulos"
        Me.chkMonoIva.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkMonoIva.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkMonoIva.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkMonoIva.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkMonoIva.Size = New System.Drawing.Size(285, 23)
        Me.chkMonoIva.TabIndex = 51
        Me.chkMonoIva.Tag = "bolMonoIva"
        Me.chkMonoIva.ToolTipTitle = "Utilizar el Tipo de I.V.A. del Cliente para todos los Documentos"
        '
        'LabelControl57
        '
        Me.LabelControl57.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl57.Appearance.Options.UseFont = True
        Me.LabelControl57.Location = New System.Drawing.Point(623, 80)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(68, 15)
        Me.LabelControl57.TabIndex = 502
        Me.LabelControl57.Text = "Días de Pago"
        '
        'LabelControl68
        '
        Me.LabelControl68.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl68.Appearance.Options.UseFont = True
        Me.LabelControl68.Location = New System.Drawing.Point(410, 108)
        Me.LabelControl68.Name = "LabelControl68"
        Me.LabelControl68.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl68.TabIndex = 524
        Me.LabelControl68.Text = "Portes"
        '
        'txtDiasCobro1
        '
        Me.txtDiasCobro1.EditValue = ""
        Me.txtDiasCobro1.EnterMoveNextControl = True
        Me.txtDiasCobro1.Location = New System.Drawing.Point(725, 76)
        Me.txtDiasCobro1.Name = "txtDiasCobro1"
        Me.txtDiasCobro1.Properties.AccessibleName = "Entero"
        Me.txtDiasCobro1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiasCobro1.Properties.Appearance.Options.UseFont = True
        Me.txtDiasCobro1.Properties.AutoHeight = False
        Me.txtDiasCobro1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDiasCobro1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDiasCobro1.Size = New System.Drawing.Size(38, 23)
        Me.txtDiasCobro1.TabIndex = 67
        Me.txtDiasCobro1.Tag = "numDiasCobro1"
        Me.txtDiasCobro1.ToolTipTitle = "Día 1 de Pago"
        '
        'txtDtoComercial
        '
        Me.txtDtoComercial.EditValue = ""
        Me.txtDtoComercial.EnterMoveNextControl = True
        Me.txtDtoComercial.Location = New System.Drawing.Point(179, 48)
        Me.txtDtoComercial.Name = "txtDtoComercial"
        Me.txtDtoComercial.Properties.AccessibleName = "Porcentaje"
        Me.txtDtoComercial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtoComercial.Properties.Appearance.Options.UseFont = True
        Me.txtDtoComercial.Properties.AutoHeight = False
        Me.txtDtoComercial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtDtoComercial.Properties.Mask.BeepOnError = True
        Me.txtDtoComercial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDtoComercial.Properties.MaskSettings.Set("mask", "d")
        Me.txtDtoComercial.Properties.NullText = "0"
        Me.txtDtoComercial.Properties.ValidateOnEnterKey = True
        Me.txtDtoComercial.Size = New System.Drawing.Size(54, 23)
        Me.txtDtoComercial.TabIndex = 90
        Me.txtDtoComercial.Tag = "numDtoComercial"
        Me.txtDtoComercial.ToolTipTitle = "Descuento Fijo por Referencia"
        '
        'cboRegiIva
        '
        Me.cboRegiIva.EditValue = ""
        Me.cboRegiIva.Location = New System.Drawing.Point(973, 76)
        Me.cboRegiIva.Name = "cboRegiIva"
        Me.cboRegiIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRegiIva.Properties.Appearance.Options.UseFont = True
        Me.cboRegiIva.Properties.AutoHeight = False
        Me.cboRegiIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cboRegiIva.Size = New System.Drawing.Size(98, 23)
        Me.cboRegiIva.TabIndex = 52
        Me.cboRegiIva.Tag = "strRegiIva"
        Me.cboRegiIva.ToolTipTitle = "Régimen de I.V.A."
        '
        'txtPortes
        '
        Me.txtPortes.EditValue = ""
        Me.txtPortes.EnterMoveNextControl = True
        Me.txtPortes.Location = New System.Drawing.Point(503, 104)
        Me.txtPortes.Name = "txtPortes"
        Me.txtPortes.Properties.AccessibleName = "Importe"
        Me.txtPortes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPortes.Properties.Appearance.Options.UseFont = True
        Me.txtPortes.Properties.AutoHeight = False
        Me.txtPortes.Properties.Mask.BeepOnError = True
        Me.txtPortes.Properties.MaskSettings.Set("mask", "c")
        Me.txtPortes.Properties.ValidateOnEnterKey = True
        Me.txtPortes.Size = New System.Drawing.Size(62, 23)
        Me.txtPortes.TabIndex = 78
        Me.txtPortes.Tag = "numPortes"
        Me.txtPortes.ToolTipTitle = "Portes"
        '
        'txtPorRecFin
        '
        Me.txtPorRecFin.EditValue = ""
        Me.txtPorRecFin.EnterMoveNextControl = True
        Me.txtPorRecFin.Location = New System.Drawing.Point(503, 76)
        Me.txtPorRecFin.Name = "txtPorRecFin"
        Me.txtPorRecFin.Properties.AccessibleName = "Porcentaje"
        Me.txtPorRecFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorRecFin.Properties.Appearance.Options.UseFont = True
        Me.txtPorRecFin.Properties.AutoHeight = False
        Me.txtPorRecFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorRecFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorRecFin.Properties.Mask.BeepOnError = True
        Me.txtPorRecFin.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPorRecFin.Properties.MaskSettings.Set("mask", "p")
        Me.txtPorRecFin.Properties.NullText = "0"
        Me.txtPorRecFin.Properties.ValidateOnEnterKey = True
        Me.txtPorRecFin.Size = New System.Drawing.Size(62, 23)
        Me.txtPorRecFin.TabIndex = 77
        Me.txtPorRecFin.Tag = "numPorRecFin"
        Me.txtPorRecFin.ToolTipTitle = "Porcentaje Recargo Financiero"
        '
        'LabelControl67
        '
        Me.LabelControl67.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl67.Appearance.Options.UseFont = True
        Me.LabelControl67.Location = New System.Drawing.Point(410, 80)
        Me.LabelControl67.Name = "LabelControl67"
        Me.LabelControl67.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl67.TabIndex = 522
        Me.LabelControl67.Text = "Recargo Fin."
        '
        'chkB2B
        '
        Me.chkB2B.Location = New System.Drawing.Point(1302, 160)
        Me.chkB2B.Name = "chkB2B"
        Me.chkB2B.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkB2B.Properties.Appearance.Options.UseFont = True
        Me.chkB2B.Properties.AutoHeight = False
        Me.chkB2B.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkB2B.Properties.Caption = "No Acepta B2B"
        Me.chkB2B.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkB2B.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkB2B.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkB2B.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkB2B.Size = New System.Drawing.Size(122, 23)
        Me.chkB2B.TabIndex = 20
        Me.chkB2B.Tag = "bolB2B"
        Me.chkB2B.ToolTipTitle = "No Acepta B2B"
        '
        'chkDtoSubFamilia
        '
        Me.chkDtoSubFamilia.EnterMoveNextControl = True
        Me.chkDtoSubFamilia.Location = New System.Drawing.Point(259, 76)
        Me.chkDtoSubFamilia.Name = "chkDtoSubFamilia"
        Me.chkDtoSubFamilia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDtoSubFamilia.Properties.Appearance.Options.UseFont = True
        Me.chkDtoSubFamilia.Properties.AutoHeight = False
        Me.chkDtoSubFamilia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkDtoSubFamilia.Properties.Caption = "SubFamilia"
        Me.chkDtoSubFamilia.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkDtoSubFamilia.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkDtoSubFamilia.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkDtoSubFamilia.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkDtoSubFamilia.Size = New System.Drawing.Size(90, 23)
        Me.chkDtoSubFamilia.TabIndex = 92
        Me.chkDtoSubFamilia.Tag = "bolDtoSubFamilia"
        Me.chkDtoSubFamilia.ToolTipTitle = "Aplicar Descuento de SubFamilia"
        '
        'txtPorRetencion
        '
        Me.txtPorRetencion.EditValue = ""
        Me.txtPorRetencion.EnterMoveNextControl = True
        Me.txtPorRetencion.Location = New System.Drawing.Point(503, 48)
        Me.txtPorRetencion.Name = "txtPorRetencion"
        Me.txtPorRetencion.Properties.AccessibleName = "Porcentaje"
        Me.txtPorRetencion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorRetencion.Properties.Appearance.Options.UseFont = True
        Me.txtPorRetencion.Properties.AutoHeight = False
        Me.txtPorRetencion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorRetencion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorRetencion.Properties.Mask.BeepOnError = True
        Me.txtPorRetencion.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPorRetencion.Properties.MaskSettings.Set("mask", "p")
        Me.txtPorRetencion.Properties.NullText = "0"
        Me.txtPorRetencion.Properties.ValidateOnEnterKey = True
        Me.txtPorRetencion.Size = New System.Drawing.Size(62, 23)
        Me.txtPorRetencion.TabIndex = 76
        Me.txtPorRetencion.Tag = "numPorRetencion"
        Me.txtPorRetencion.ToolTipTitle = "Porcentaje de Retención"
        '
        'chkSinCoef
        '
        Me.chkSinCoef.EnterMoveNextControl = True
        Me.chkSinCoef.Location = New System.Drawing.Point(1302, 132)
        Me.chkSinCoef.Name = "chkSinCoef"
        Me.chkSinCoef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSinCoef.Properties.Appearance.Options.UseFont = True
        Me.chkSinCoef.Properties.AutoHeight = False
        Me.chkSinCoef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkSinCoef.Properties.Caption = "Sin Coeficientes"
        Me.chkSinCoef.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSinCoef.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSinCoef.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSinCoef.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkSinCoef.Size = New System.Drawing.Size(122, 23)
        Me.chkSinCoef.TabIndex = 525
        Me.chkSinCoef.Tag = "bolSinCoef"
        Me.chkSinCoef.ToolTipTitle = "No aplicar Coeficientes"
        '
        'chkConEspDes
        '
        Me.chkConEspDes.EnterMoveNextControl = True
        Me.chkConEspDes.Location = New System.Drawing.Point(259, 104)
        Me.chkConEspDes.Name = "chkConEspDes"
        Me.chkConEspDes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConEspDes.Properties.Appearance.Options.UseFont = True
        Me.chkConEspDes.Properties.AutoHeight = False
        Me.chkConEspDes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkConEspDes.Properties.Caption = "Descuento"
        Me.chkConEspDes.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkConEspDes.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkConEspDes.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkConEspDes.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkConEspDes.Size = New System.Drawing.Size(90, 23)
        Me.chkConEspDes.TabIndex = 93
        Me.chkConEspDes.Tag = "bolConEspDes"
        Me.chkConEspDes.ToolTipTitle = "Condiciones Especiales (Descuento)"
        '
        'LabelControl66
        '
        Me.LabelControl66.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl66.Appearance.Options.UseFont = True
        Me.LabelControl66.Location = New System.Drawing.Point(410, 52)
        Me.LabelControl66.Name = "LabelControl66"
        Me.LabelControl66.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl66.TabIndex = 520
        Me.LabelControl66.Text = "Retención"
        '
        'txtDtoPP
        '
        Me.txtDtoPP.EditValue = ""
        Me.txtDtoPP.EnterMoveNextControl = True
        Me.txtDtoPP.Location = New System.Drawing.Point(179, 132)
        Me.txtDtoPP.Name = "txtDtoPP"
        Me.txtDtoPP.Properties.AccessibleName = "Porcentaje"
        Me.txtDtoPP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtoPP.Properties.Appearance.Options.UseFont = True
        Me.txtDtoPP.Properties.AutoHeight = False
        Me.txtDtoPP.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDtoPP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDtoPP.Properties.Mask.BeepOnError = True
        Me.txtDtoPP.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDtoPP.Properties.MaskSettings.Set("mask", "p")
        Me.txtDtoPP.Properties.NullText = "0"
        Me.txtDtoPP.Properties.ValidateOnEnterKey = True
        Me.txtDtoPP.Size = New System.Drawing.Size(54, 23)
        Me.txtDtoPP.TabIndex = 75
        Me.txtDtoPP.Tag = "numDtoPP"
        Me.txtDtoPP.ToolTipTitle = "Porcentje de Descuento por Pronto Pago"
        '
        'chkCondiEspPre
        '
        Me.chkCondiEspPre.Location = New System.Drawing.Point(180, 104)
        Me.chkCondiEspPre.Name = "chkCondiEspPre"
        Me.chkCondiEspPre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCondiEspPre.Properties.Appearance.Options.UseFont = True
        Me.chkCondiEspPre.Properties.AutoHeight = False
        Me.chkCondiEspPre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.chkCondiEspPre.Properties.Caption = "Precio"
        Me.chkCondiEspPre.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCondiEspPre.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCondiEspPre.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCondiEspPre.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCondiEspPre.Size = New System.Drawing.Size(68, 23)
        Me.chkCondiEspPre.TabIndex = 94
        Me.chkCondiEspPre.Tag = "bolConEspPre"
        Me.chkCondiEspPre.ToolTipTitle = "Condiciones Especiales (Precio)"
        '
        'LabelControl65
        '
        Me.LabelControl65.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl65.Appearance.Options.UseFont = True
        Me.LabelControl65.Location = New System.Drawing.Point(25, 136)
        Me.LabelControl65.Name = "LabelControl65"
        Me.LabelControl65.Size = New System.Drawing.Size(113, 15)
        Me.LabelControl65.TabIndex = 518
        Me.LabelControl65.Text = "Descuento Comercial"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl20.Location = New System.Drawing.Point(410, 136)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(29, 15)
        Me.LabelControl20.TabIndex = 470
        Me.LabelControl20.Text = "Tarifa"
        '
        'txtTarifa
        '
        Me.txtTarifa.EditValue = ""
        Me.txtTarifa.Location = New System.Drawing.Point(503, 132)
        Me.txtTarifa.Name = "txtTarifa"
        Me.txtTarifa.Properties.AccessibleName = "Entero"
        Me.txtTarifa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa.Properties.AutoHeight = False
        Me.txtTarifa.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTarifa.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTarifa.Size = New System.Drawing.Size(62, 23)
        Me.txtTarifa.TabIndex = 79
        Me.txtTarifa.Tag = "numTarifa"
        Me.txtTarifa.ToolTipTitle = "Tarifa de Ventas"
    End Sub
End Class
