Partial Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        chkDtoPorImp.Properties.AutoHeight = False
        chkDtoPorImp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        chkDtoPorImp.Properties.Caption = ""
        chkDtoPorImp.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkDtoPorImp.Properties.CheckBoxOptions.SvgColorChecked = Color.LimeGreen
        chkDtoPorImp.Properties.CheckBoxOptions.SvgColorUnchecked = Color.Gainsboro
        chkDtoPorImp.Properties.CheckBoxOptions.SvgImageSize = New Size(24, 23)
        chkDtoPorImp.Size = New Size(20, 23)
        chkDtoPorImp.TabIndex = 2301
        chkDtoPorImp.Tag = "bDtoPorImp"
        '
        'txtImporteTotal
        '
        txtImporteTotal.EditValue = ""
        txtImporteTotal.Enabled = False
        txtImporteTotal.Location = New System.Drawing.Point(1574, 6)
        txtImporteTotal.Name = "txtImporteTotal"
        txtImporteTotal.Properties.AccessibleName = "Importe"
        txtImporteTotal.Properties.AdvancedModeOptions.Label = "Total Pedido:"
        txtImporteTotal.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtImporteTotal.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        txtImporteTotal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtImporteTotal.Properties.Appearance.Options.UseFont = True
        txtImporteTotal.Properties.Appearance.Options.UseTextOptions = True
        txtImporteTotal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteTotal.Properties.AutoHeight = False
        txtImporteTotal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteTotal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteTotal.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtImporteTotal.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtImporteTotal.Properties.MaskSettings.Set("mask", "c")
        txtImporteTotal.Properties.NullText = "0"
        txtImporteTotal.Properties.ReadOnly = True
        txtImporteTotal.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtImporteTotal.Properties.UseMaskAsDisplayFormat = True
        txtImporteTotal.Size = New Size(165, 53)
        txtImporteTotal.TabIndex = 472
        txtImporteTotal.Tag = "numTotalPedido"
        txtImporteTotal.ToolTipTitle = "Importe Total Factura"
        '
        'txtTotalIva
        '
        txtTotalIva.EditValue = ""
        txtTotalIva.Enabled = False
        txtTotalIva.Location = New System.Drawing.Point(1440, 10)
        txtTotalIva.Name = "txtTotalIva"
        txtTotalIva.Properties.AccessibleName = "Importe"
        txtTotalIva.Properties.AdvancedModeOptions.Label = "Total IVA:"
        txtTotalIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTotalIva.Properties.Appearance.Options.UseFont = True
        txtTotalIva.Properties.Appearance.Options.UseTextOptions = True
        txtTotalIva.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTotalIva.Properties.AutoHeight = False
        txtTotalIva.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtTotalIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtTotalIva.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtTotalIva.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtTotalIva.Properties.MaskSettings.Set("mask", "c")
        txtTotalIva.Properties.NullText = "0"
        txtTotalIva.Properties.ReadOnly = True
        txtTotalIva.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtTotalIva.Properties.UseMaskAsDisplayFormat = True
        txtTotalIva.Size = New Size(99, 44)
        txtTotalIva.TabIndex = 472
        txtTotalIva.Tag = "numTotalIva"
        txtTotalIva.ToolTipTitle = "Total I.V.A."
        '
        'txtTotalRe
        '
        txtTotalRe.EditValue = ""
        txtTotalRe.Enabled = False
        txtTotalRe.Location = New System.Drawing.Point(1335, 10)
        txtTotalRe.Name = "txtTotalRe"
        txtTotalRe.Properties.AccessibleName = "Importe"
        txtTotalRe.Properties.AdvancedModeOptions.Label = "Total RE:"
        txtTotalRe.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTotalRe.Properties.Appearance.Options.UseFont = True
        txtTotalRe.Properties.Appearance.Options.UseTextOptions = True
        txtTotalRe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTotalRe.Properties.AutoHeight = False
        txtTotalRe.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtTotalRe.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtTotalRe.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtTotalRe.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtTotalRe.Properties.MaskSettings.Set("mask", "c")
        txtTotalRe.Properties.NullText = "0"
        txtTotalRe.Properties.ReadOnly = True
        txtTotalRe.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtTotalRe.Properties.UseMaskAsDisplayFormat = True
        txtTotalRe.Size = New Size(99, 44)
        txtTotalRe.TabIndex = 472
        txtTotalRe.Tag = "numTotalRE"
        txtTotalRe.ToolTipTitle = "Total R.E."
        '
        'txtBaseImponible
        '
        txtBaseImponible.EditValue = ""
        txtBaseImponible.Enabled = False
        txtBaseImponible.Location = New System.Drawing.Point(1230, 10)
        txtBaseImponible.Name = "txtBaseImponible"
        txtBaseImponible.Properties.AccessibleName = "Importe"
        txtBaseImponible.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        txtBaseImponible.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtBaseImponible.Properties.Appearance.Options.UseFont = True
        txtBaseImponible.Properties.Appearance.Options.UseTextOptions = True
        txtBaseImponible.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtBaseImponible.Properties.AutoHeight = False
        txtBaseImponible.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBaseImponible.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtBaseImponible.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtBaseImponible.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtBaseImponible.Properties.MaskSettings.Set("mask", "c")
        txtBaseImponible.Properties.NullText = "0"
        txtBaseImponible.Properties.ReadOnly = True
        txtBaseImponible.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtBaseImponible.Properties.UseMaskAsDisplayFormat = True
        txtBaseImponible.Size = New Size(99, 44)
        txtBaseImponible.TabIndex = 472
        txtBaseImponible.Tag = "numTotalImporte"
        txtBaseImponible.ToolTipTitle = "Base Imponible"
        '
        'txtImpDtoComercial
        '
        txtImpDtoComercial.EditValue = ""
        txtImpDtoComercial.Enabled = False
        txtImpDtoComercial.Location = New System.Drawing.Point(929, 14)
        txtImpDtoComercial.Name = "txtImpDtoComercial"
        txtImpDtoComercial.Properties.AccessibleName = "Importe"
        txtImpDtoComercial.Properties.AdvancedModeOptions.Label = "Importe Dto.:"
        txtImpDtoComercial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtImpDtoComercial.Properties.Appearance.Options.UseFont = True
        txtImpDtoComercial.Properties.Appearance.Options.UseTextOptions = True
        txtImpDtoComercial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImpDtoComercial.Properties.AutoHeight = False
        txtImpDtoComercial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImpDtoComercial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImpDtoComercial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtImpDtoComercial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtImpDtoComercial.Properties.MaskSettings.Set("mask", "c")
        txtImpDtoComercial.Properties.NullText = "0"
        txtImpDtoComercial.Properties.ReadOnly = True
        txtImpDtoComercial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtImpDtoComercial.Properties.UseMaskAsDisplayFormat = True
        txtImpDtoComercial.Size = New Size(80, 36)
        txtImpDtoComercial.TabIndex = 474
        txtImpDtoComercial.Tag = "numDescuentoPP"
        txtImpDtoComercial.ToolTipTitle = "Importe Descuento Comercial"
        '
        'txtDtoMaterial
        '
        txtDtoMaterial.EditValue = ""
        txtDtoMaterial.Enabled = False
        txtDtoMaterial.Location = New System.Drawing.Point(722, 14)
        txtDtoMaterial.Name = "txtDtoMaterial"
        txtDtoMaterial.Properties.AccessibleName = "Importe"
        txtDtoMaterial.Properties.AdvancedModeOptions.Label = "Dto. Artículos:"
        txtDtoMaterial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtDtoMaterial.Properties.Appearance.Options.UseFont = True
        txtDtoMaterial.Properties.Appearance.Options.UseTextOptions = True
        txtDtoMaterial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtDtoMaterial.Properties.AutoHeight = False
        txtDtoMaterial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtDtoMaterial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtDtoMaterial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtDtoMaterial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtDtoMaterial.Properties.MaskSettings.Set("mask", "c")
        txtDtoMaterial.Properties.NullText = "0"
        txtDtoMaterial.Properties.ReadOnly = True
        txtDtoMaterial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDtoMaterial.Properties.UseMaskAsDisplayFormat = True
        txtDtoMaterial.Size = New Size(90, 36)
        txtDtoMaterial.TabIndex = 472
        txtDtoMaterial.Tag = "numDtoTotal"
        txtDtoMaterial.ToolTipTitle = "Importe Descuento Material"
        '
        'txtPorDtoComerial
        '
        txtPorDtoComerial.EditValue = ""
        txtPorDtoComerial.Location = New System.Drawing.Point(863, 14)
        txtPorDtoComerial.Name = "txtPorDtoComerial"
        txtPorDtoComerial.Properties.AccessibleName = "Porcentaje"
        txtPorDtoComerial.Properties.AdvancedModeOptions.Label = "% Dto."
        txtPorDtoComerial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtPorDtoComerial.Properties.Appearance.Options.UseFont = True
        txtPorDtoComerial.Properties.Appearance.Options.UseTextOptions = True
        txtPorDtoComerial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorDtoComerial.Properties.AutoHeight = False
        txtPorDtoComerial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorDtoComerial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPorDtoComerial.Properties.MaskSettings.Set("mask", "P")
        txtPorDtoComerial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtPorDtoComerial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtPorDtoComerial.Properties.NullText = "0"
        txtPorDtoComerial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtPorDtoComerial.Properties.UseMaskAsDisplayFormat = True
        txtPorDtoComerial.Size = New Size(60, 36)
        txtPorDtoComerial.TabIndex = 472
        txtPorDtoComerial.Tag = "numPorDtoPP"
        txtPorDtoComerial.ToolTipTitle = "Porcentaje Descuento Comercial"
        '
        'txtPortes
        '
        txtPortes.EditValue = ""
        txtPortes.Location = New System.Drawing.Point(633, 14)
        txtPortes.Name = "txtPortes"
        txtPortes.Properties.AccessibleName = "Importe"
        txtPortes.Properties.AdvancedModeOptions.Label = "Portes:"
        txtPortes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtPortes.Properties.Appearance.Options.UseFont = True
        txtPortes.Properties.Appearance.Options.UseTextOptions = True
        txtPortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPortes.Properties.AutoHeight = False
        txtPortes.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPortes.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPortes.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtPortes.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtPortes.Properties.MaskSettings.Set("mask", "c")
        txtPortes.Properties.NullText = "0"
        txtPortes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtPortes.Properties.UseMaskAsDisplayFormat = True
        txtPortes.Size = New Size(76, 36)
        txtPortes.TabIndex = 472
        txtPortes.Tag = "numPortes"
        txtPortes.ToolTipTitle = "Portes"
        '
        'txtImpBruto
        '
        txtImpBruto.EditValue = ""
        txtImpBruto.Enabled = False
        txtImpBruto.Location = New System.Drawing.Point(521, 14)
        txtImpBruto.Name = "txtImpBruto"
        txtImpBruto.Properties.AccessibleName = "Importe"
        txtImpBruto.Properties.AdvancedModeOptions.Label = "Importe Bruto:"
        txtImpBruto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtImpBruto.Properties.Appearance.Options.UseFont = True
        txtImpBruto.Properties.Appearance.Options.UseTextOptions = True
        txtImpBruto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImpBruto.Properties.AutoHeight = False
        txtImpBruto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImpBruto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImpBruto.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtImpBruto.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtImpBruto.Properties.MaskSettings.Set("mask", "c")
        txtImpBruto.Properties.NullText = "0"
        txtImpBruto.Properties.ReadOnly = True
        txtImpBruto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtImpBruto.Properties.UseMaskAsDisplayFormat = True
        txtImpBruto.Size = New Size(99, 36)
        txtImpBruto.TabIndex = 472
        txtImpBruto.Tag = "numImpBruto"
        txtImpBruto.ToolTipTitle = "Importe Bruto"
        '
        'txtTotVatios
        '
        txtTotVatios.EditValue = "0"
        txtTotVatios.Enabled = False
        txtTotVatios.EnterMoveNextControl = True
        txtTotVatios.Location = New System.Drawing.Point(114, 14)
        txtTotVatios.Name = "txtTotVatios"
        txtTotVatios.Properties.AccessibleName = "Entero"
        txtTotVatios.Properties.AdvancedModeOptions.Label = "Vatios:"
        txtTotVatios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtTotVatios.Properties.Appearance.Options.UseFont = True
        txtTotVatios.Properties.Appearance.Options.UseTextOptions = True
        txtTotVatios.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTotVatios.Properties.AutoHeight = False
        txtTotVatios.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtTotVatios.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtTotVatios.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtTotVatios.Properties.MaskSettings.Set("mask", "d")
        txtTotVatios.Properties.MaskSettings.Set("autoHideDecimalSeparator", True)
        txtTotVatios.Properties.NullText = "0"
        txtTotVatios.Properties.ReadOnly = True
        txtTotVatios.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtTotVatios.Size = New Size(53, 36)
        txtTotVatios.TabIndex = 1210
        txtTotVatios.Tag = "numVatios"
        txtTotVatios.ToolTipTitle = "Total Vatios"
        '
        'txtBultos
        '
        txtBultos.EditValue = "0"
        txtBultos.Enabled = False
        txtBultos.EnterMoveNextControl = True
        txtBultos.Location = New System.Drawing.Point(57, 14)
        txtBultos.Name = "txtBultos"
        txtBultos.Properties.AccessibleName = "Cantidad"
        txtBultos.Properties.AdvancedModeOptions.Label = "Pallets:"
        txtBultos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtBultos.Properties.Appearance.Options.UseFont = True
        txtBultos.Properties.Appearance.Options.UseTextOptions = True
        txtBultos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtBultos.Properties.AutoHeight = False
        txtBultos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBultos.Properties.NullText = "0"
        txtBultos.Properties.ReadOnly = True
        txtBultos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtBultos.Size = New Size(53, 36)
        txtBultos.TabIndex = 1201
        txtBultos.Tag = "numBultos"
        txtBultos.ToolTipTitle = "Pallets"
        '
        'txtPeso
        '
        txtPeso.EditValue = "0"
        txtPeso.Enabled = False
        txtPeso.EnterMoveNextControl = True
        txtPeso.Location = New System.Drawing.Point(0, 14)
        txtPeso.Name = "txtPeso"
        txtPeso.Properties.AccessibleName = "Cantidad"
        txtPeso.Properties.AdvancedModeOptions.Label = "Kilos:"
        txtPeso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtPeso.Properties.Appearance.Options.UseFont = True
        txtPeso.Properties.Appearance.Options.UseTextOptions = True
        txtPeso.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPeso.Properties.AutoHeight = False
        txtPeso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPeso.Properties.NullText = "0"
        txtPeso.Properties.ReadOnly = True
        txtPeso.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtPeso.Size = New Size(53, 36)
        txtPeso.TabIndex = 1202
        txtPeso.Tag = "numPeso"
        txtPeso.ToolTipTitle = "Bultos"
        '
        'NavigationPage4
        '
        NavigationPage4.Caption = "NavigationPage4"
        NavigationPage4.Controls.Add(txtImpTotalesp)
        NavigationPage4.Controls.Add(txtIVAesp)
        NavigationPage4.Controls.Add(txtREesp)
        NavigationPage4.Controls.Add(txtBIesp)
        NavigationPage4.Controls.Add(txtImpoTRANSesp)
        NavigationPage4.Controls.Add(txtImpoPEResp)
        NavigationPage4.Controls.Add(txtImpoMATesp)
        NavigationPage4.Controls.Add(chkUtilPREesp)
        NavigationPage4.Controls.Add(LabelControl17)
        NavigationPage4.Controls.Add(LabelControl63)
        NavigationPage4.Name = "NavigationPage4"
        NavigationPage4.Size = New Size(1768, 65)
        '
        'txtImpTotalesp
        '
        txtImpTotalesp.EditValue = ""
        txtImpTotalesp.Enabled = False
        txtImpTotalesp.Location = New System.Drawing.Point(1574, 6)
        txtImpTotalesp.Name = "txtImpTotalesp"
        txtImpTotalesp.Properties.AccessibleName = "Importe"
        txtImpTotalesp.Properties.AdvancedModeOptions.Label = "Total Pedido:"
        txtImpTotalesp.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtImpTotalesp.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        txtImpTotalesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtImpTotalesp.Properties.Appearance.Options.UseFont = True
        txtImpTotalesp.Properties.Appearance.Options.UseTextOptions = True
        txtImpTotalesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImpTotalesp.Properties.AutoHeight = False
        txtImpTotalesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImpTotalesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImpTotalesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtImpTotalesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtImpTotalesp.Properties.MaskSettings.Set("mask", "c")
        txtImpTotalesp.Properties.NullText = "0"
        txtImpTotalesp.Properties.ReadOnly = True
        txtImpTotalesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtImpTotalesp.Properties.UseMaskAsDisplayFormat = True
        txtImpTotalesp.Size = New Size(165, 53)
        txtImpTotalesp.TabIndex = 472
        txtImpTotalesp.Tag = "numIMPTOTALesp"
        txtImpTotalesp.ToolTipTitle = "Importe Total Pedido (Precios Especiales)"
        '
        'txtIVAesp
        '
        txtIVAesp.EditValue = ""
        txtIVAesp.Enabled = False
        txtIVAesp.Location = New System.Drawing.Point(1440, 10)
        txtIVAesp.Name = "txtIVAesp"
        txtIVAesp.Properties.AccessibleName = "Importe"
        txtIVAesp.Properties.AdvancedModeOptions.Label = "Total IVA:"
        txtIVAesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtIVAesp.Properties.Appearance.Options.UseFont = True
        txtIVAesp.Properties.Appearance.Options.UseTextOptions = True
        txtIVAesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtIVAesp.Properties.AutoHeight = False
        txtIVAesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtIVAesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtIVAesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtIVAesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtIVAesp.Properties.MaskSettings.Set("mask", "c")
        txtIVAesp.Properties.NullText = "0"
        txtIVAesp.Properties.ReadOnly = True
        txtIVAesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtIVAesp.Properties.UseMaskAsDisplayFormat = True
        txtIVAesp.Size = New Size(99, 44)
        txtIVAesp.TabIndex = 472
        txtIVAesp.Tag = "numIVAesp"
        txtIVAesp.ToolTipTitle = "Total I.V.A. (Precios Especiales)"
        '
        'txtREesp
        '
        txtREesp.EditValue = ""
        txtREesp.Enabled = False
        txtREesp.Location = New System.Drawing.Point(1335, 10)
        txtREesp.Name = "txtREesp"
        txtREesp.Properties.AccessibleName = "Importe"
        txtREesp.Properties.AdvancedModeOptions.Label = "Total RE:"
        txtREesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtREesp.Properties.Appearance.Options.UseFont = True
        txtREesp.Properties.Appearance.Options.UseTextOptions = True
        txtREesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtREesp.Properties.AutoHeight = False
        txtREesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtREesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtREesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtREesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtREesp.Properties.MaskSettings.Set("mask", "c")
        txtREesp.Properties.NullText = "0"
        txtREesp.Properties.ReadOnly = True
        txtREesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtREesp.Properties.UseMaskAsDisplayFormat = True
        txtREesp.Size = New Size(99, 44)
        txtREesp.TabIndex = 472
        txtREesp.Tag = "numREesp"
        txtREesp.ToolTipTitle = "Total R.E. (Precios Especiales)"
        '
        'txtBIesp
        '
        txtBIesp.EditValue = ""
        txtBIesp.Enabled = False
        txtBIesp.Location = New System.Drawing.Point(1230, 10)
        txtBIesp.Name = "txtBIesp"
        txtBIesp.Properties.AccessibleName = "Importe"
        txtBIesp.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        txtBIesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtBIesp.Properties.Appearance.Options.UseFont = True
        txtBIesp.Properties.Appearance.Options.UseTextOptions = True
        txtBIesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtBIesp.Properties.AutoHeight = False
        txtBIesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBIesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtBIesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtBIesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtBIesp.Properties.MaskSettings.Set("mask", "c")
        txtBIesp.Properties.NullText = "0"
        txtBIesp.Properties.ReadOnly = True
        txtBIesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtBIesp.Properties.UseMaskAsDisplayFormat = True
        txtBIesp.Size = New Size(99, 44)
        txtBIesp.TabIndex = 472
        txtBIesp.Tag = "numBIesp"
        txtBIesp.ToolTipTitle = "Base Imponible (Precios Especiales)"
        '
        'txtImpoTRANSesp
        '
        txtImpoTRANSesp.EditValue = ""
        txtImpoTRANSesp.Location = New System.Drawing.Point(1004, 14)
        txtImpoTRANSesp.Name = "txtImpoTRANSesp"
        txtImpoTRANSesp.Properties.AccessibleName = "Importe"
        txtImpoTRANSesp.Properties.AdvancedModeOptions.Label = "Transporte:"
        txtImpoTRANSesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtImpoTRANSesp.Properties.Appearance.Options.UseFont = True
        txtImpoTRANSesp.Properties.Appearance.Options.UseTextOptions = True
        txtImpoTRANSesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImpoTRANSesp.Properties.AutoHeight = False
        txtImpoTRANSesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImpoTRANSesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImpoTRANSesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtImpoTRANSesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtImpoTRANSesp.Properties.MaskSettings.Set("mask", "c")
        txtImpoTRANSesp.Properties.NullText = "0"
        txtImpoTRANSesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtImpoTRANSesp.Properties.UseMaskAsDisplayFormat = True
        txtImpoTRANSesp.Size = New Size(80, 36)
        txtImpoTRANSesp.TabIndex = 472
        txtImpoTRANSesp.Tag = "numImpoTRANSesp"
        txtImpoTRANSesp.ToolTipTitle = "Importe Transporte (Precios Especiales)"
        '
        'txtImpoPEResp
        '
        txtImpoPEResp.EditValue = ""
        txtImpoPEResp.Location = New System.Drawing.Point(918, 14)
        txtImpoPEResp.Name = "txtImpoPEResp"
        txtImpoPEResp.Properties.AccessibleName = "Importe"
        txtImpoPEResp.Properties.AdvancedModeOptions.Label = "Personal:"
        txtImpoPEResp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtImpoPEResp.Properties.Appearance.Options.UseFont = True
        txtImpoPEResp.Properties.Appearance.Options.UseTextOptions = True
        txtImpoPEResp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImpoPEResp.Properties.AutoHeight = False
        txtImpoPEResp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImpoPEResp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImpoPEResp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtImpoPEResp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtImpoPEResp.Properties.MaskSettings.Set("mask", "c")
        txtImpoPEResp.Properties.NullText = "0"
        txtImpoPEResp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtImpoPEResp.Properties.UseMaskAsDisplayFormat = True
        txtImpoPEResp.Size = New Size(80, 36)
        txtImpoPEResp.TabIndex = 472
        txtImpoPEResp.Tag = "numImpoPEResp"
        txtImpoPEResp.ToolTipTitle = "Importe Personal (Precios Especiales)"
        '
        'txtImpoMATesp
        '
        txtImpoMATesp.EditValue = ""
        txtImpoMATesp.Location = New System.Drawing.Point(832, 14)
        txtImpoMATesp.Name = "txtImpoMATesp"
        txtImpoMATesp.Properties.AccessibleName = "Importe"
        txtImpoMATesp.Properties.AdvancedModeOptions.Label = "Materiales:"
        txtImpoMATesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtImpoMATesp.Properties.Appearance.Options.UseFont = True
        txtImpoMATesp.Properties.Appearance.Options.UseTextOptions = True
        txtImpoMATesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImpoMATesp.Properties.AutoHeight = False
        txtImpoMATesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImpoMATesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImpoMATesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtImpoMATesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtImpoMATesp.Properties.MaskSettings.Set("mask", "c")
        txtImpoMATesp.Properties.NullText = "0"
        txtImpoMATesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtImpoMATesp.Properties.UseMaskAsDisplayFormat = True
        txtImpoMATesp.Size = New Size(80, 36)
        txtImpoMATesp.TabIndex = 472
        txtImpoMATesp.Tag = "numImpoMATesp"
        txtImpoMATesp.ToolTipTitle = "Importe Material (Precios Especiales)"
        '
        'chkUtilPREesp
        '
        chkUtilPREesp.Location = New System.Drawing.Point(550, 16)
        chkUtilPREesp.Name = "chkUtilPREesp"
        chkUtilPREesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkUtilPREesp.Properties.Appearance.Options.UseFont = True
        chkUtilPREesp.Properties.Appearance.Options.UseTextOptions = True
        chkUtilPREesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkUtilPREesp.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkUtilPREesp.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkUtilPREesp.Properties.AutoHeight = False
        chkUtilPREesp.Properties.Caption = "Utilizar Precios Especiales"
        chkUtilPREesp.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkUtilPREesp.Properties.CheckBoxOptions.SvgColorChecked = Color.LimeGreen
        chkUtilPREesp.Properties.CheckBoxOptions.SvgColorUnchecked = Color.Gainsboro
        chkUtilPREesp.Properties.CheckBoxOptions.SvgImageSize = New Size(32, 32)
        chkUtilPREesp.Size = New Size(177, 31)
        chkUtilPREesp.TabIndex = 2283
        chkUtilPREesp.Tag = "bolUtilPREesp"
        chkUtilPREesp.ToolTipTitle = "Utilizar Precios Especiales"
        '
        'LabelControl17
        '
        LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl17.Appearance.Options.UseFont = True
        LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl17.Location = New System.Drawing.Point(22, 22)
        LabelControl17.Name = "LabelControl17"
        LabelControl17.Size = New Size(158, 21)
        LabelControl17.TabIndex = 1285
        LabelControl17.Text = "PRECIOS ESPECIALES"
        '
        'LabelControl63
        '
        LabelControl63.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl63.Appearance.Options.UseFont = True
        LabelControl63.Appearance.Options.UseTextOptions = True
        LabelControl63.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        LabelControl63.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl63.Location = New System.Drawing.Point(230, 14)
        LabelControl63.Name = "LabelControl63"
        LabelControl63.Size = New Size(230, 37)
        LabelControl63.TabIndex = 1173
        LabelControl63.Text = "¡NOTA! - Los Precios Especiales ANULAN los Importes Reales del Documento."
        '
        'NavigationPage17
        '
        NavigationPage17.Caption = "NavigationPage17"
        NavigationPage17.Controls.Add(LabelControl8)
    End Sub

End Class
