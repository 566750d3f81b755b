Partial Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.NavigationPage3.Controls.Add(Me.txtBultos)
        Me.NavigationPage3.Controls.Add(Me.txtPeso)
        Me.NavigationPage3.Name = "NavigationPage3"
        Me.NavigationPage3.Size = New System.Drawing.Size(1768, 65)
        '
        'lblInfoRet
        '
        Me.lblInfoRet.AccessibleName = "NOCAMBIAR"
        Me.lblInfoRet.Appearance.BackColor = System.Drawing.Color.Red
        Me.lblInfoRet.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoRet.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblInfoRet.Appearance.Options.UseBackColor = True
        Me.lblInfoRet.Appearance.Options.UseFont = True
        Me.lblInfoRet.Appearance.Options.UseForeColor = True
        Me.lblInfoRet.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.lblInfoRet.Location = New System.Drawing.Point(1069, 35)
        Me.lblInfoRet.Name = "lblInfoRet"
        Me.lblInfoRet.Size = New System.Drawing.Size(0, 15)
        Me.lblInfoRet.TabIndex = 2302
        '
        'chkDtoPorImp
        '
        Me.chkDtoPorImp.Location = New System.Drawing.Point(1015, 27)
        Me.chkDtoPorImp.Name = "chkDtoPorImp"
        Me.chkDtoPorImp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkDtoPorImp.Properties.Appearance.Options.UseFont = True
        Me.chkDtoPorImp.Properties.Appearance.Options.UseTextOptions = True
        Me.chkDtoPorImp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkDtoPorImp.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkDtoPorImp.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkDtoPorImp.Properties.AutoHeight = False
        Me.chkDtoPorImp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkDtoPorImp.Properties.Caption = ""
        Me.chkDtoPorImp.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkDtoPorImp.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkDtoPorImp.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkDtoPorImp.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkDtoPorImp.Size = New System.Drawing.Size(20, 23)
        Me.chkDtoPorImp.TabIndex = 2301
        Me.chkDtoPorImp.Tag = "bDtoPorImp"
        '
        'txtImporteTotal
        '
        Me.txtImporteTotal.EditValue = ""
        Me.txtImporteTotal.Enabled = False
        Me.txtImporteTotal.Location = New System.Drawing.Point(1574, 6)
        Me.txtImporteTotal.Name = "txtImporteTotal"
        Me.txtImporteTotal.Properties.AccessibleName = "Importe"
        Me.txtImporteTotal.Properties.AdvancedModeOptions.Label = "Total Factura:"
        Me.txtImporteTotal.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteTotal.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtImporteTotal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteTotal.Properties.Appearance.Options.UseFont = True
        Me.txtImporteTotal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteTotal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteTotal.Properties.AutoHeight = False
        Me.txtImporteTotal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteTotal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteTotal.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImporteTotal.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImporteTotal.Properties.MaskSettings.Set("mask", "c")
        Me.txtImporteTotal.Properties.NullText = "0"
        Me.txtImporteTotal.Properties.ReadOnly = True
        Me.txtImporteTotal.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImporteTotal.Properties.UseMaskAsDisplayFormat = True
        Me.txtImporteTotal.Size = New System.Drawing.Size(165, 53)
        Me.txtImporteTotal.TabIndex = 472
        Me.txtImporteTotal.Tag = "numTotalFactura"
        Me.txtImporteTotal.ToolTipTitle = "Importe Total Factura"
        '
        'txtTotalIva
        '
        Me.txtTotalIva.EditValue = ""
        Me.txtTotalIva.Enabled = False
        Me.txtTotalIva.Location = New System.Drawing.Point(1440, 10)
        Me.txtTotalIva.Name = "txtTotalIva"
        Me.txtTotalIva.Properties.AccessibleName = "Importe"
        Me.txtTotalIva.Properties.AdvancedModeOptions.Label = "Total IVA:"
        Me.txtTotalIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalIva.Properties.Appearance.Options.UseFont = True
        Me.txtTotalIva.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalIva.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalIva.Properties.AutoHeight = False
        Me.txtTotalIva.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalIva.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotalIva.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtTotalIva.Properties.MaskSettings.Set("mask", "c")
        Me.txtTotalIva.Properties.NullText = "0"
        Me.txtTotalIva.Properties.ReadOnly = True
        Me.txtTotalIva.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotalIva.Properties.UseMaskAsDisplayFormat = True
        Me.txtTotalIva.Size = New System.Drawing.Size(99, 44)
        Me.txtTotalIva.TabIndex = 472
        Me.txtTotalIva.Tag = "numTotalIva"
        Me.txtTotalIva.ToolTipTitle = "Total I.V.A."
        '
        'txtTotalRe
        '
        Me.txtTotalRe.EditValue = ""
        Me.txtTotalRe.Enabled = False
        Me.txtTotalRe.Location = New System.Drawing.Point(1335, 10)
        Me.txtTotalRe.Name = "txtTotalRe"
        Me.txtTotalRe.Properties.AccessibleName = "Importe"
        Me.txtTotalRe.Properties.AdvancedModeOptions.Label = "Total RE:"
        Me.txtTotalRe.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalRe.Properties.Appearance.Options.UseFont = True
        Me.txtTotalRe.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalRe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalRe.Properties.AutoHeight = False
        Me.txtTotalRe.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalRe.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalRe.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotalRe.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtTotalRe.Properties.MaskSettings.Set("mask", "c")
        Me.txtTotalRe.Properties.NullText = "0"
        Me.txtTotalRe.Properties.ReadOnly = True
        Me.txtTotalRe.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotalRe.Properties.UseMaskAsDisplayFormat = True
        Me.txtTotalRe.Size = New System.Drawing.Size(99, 44)
        Me.txtTotalRe.TabIndex = 472
        Me.txtTotalRe.Tag = "numTotalRE"
        Me.txtTotalRe.ToolTipTitle = "Total R.E."
        '
        'txtBaseImponible
        '
        Me.txtBaseImponible.EditValue = ""
        Me.txtBaseImponible.Enabled = False
        Me.txtBaseImponible.Location = New System.Drawing.Point(1230, 10)
        Me.txtBaseImponible.Name = "txtBaseImponible"
        Me.txtBaseImponible.Properties.AccessibleName = "Importe"
        Me.txtBaseImponible.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBaseImponible.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseImponible.Properties.Appearance.Options.UseFont = True
        Me.txtBaseImponible.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBaseImponible.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBaseImponible.Properties.AutoHeight = False
        Me.txtBaseImponible.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBaseImponible.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBaseImponible.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtBaseImponible.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtBaseImponible.Properties.MaskSettings.Set("mask", "c")
        Me.txtBaseImponible.Properties.NullText = "0"
        Me.txtBaseImponible.Properties.ReadOnly = True
        Me.txtBaseImponible.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBaseImponible.Properties.UseMaskAsDisplayFormat = True
        Me.txtBaseImponible.Size = New System.Drawing.Size(99, 44)
        Me.txtBaseImponible.TabIndex = 472
        Me.txtBaseImponible.Tag = "numTotalImporte"
        Me.txtBaseImponible.ToolTipTitle = "Base Imponible"
        '
        'txtImpDtoComercial
        '
        Me.txtImpDtoComercial.EditValue = ""
        Me.txtImpDtoComercial.Enabled = False
        Me.txtImpDtoComercial.Location = New System.Drawing.Point(929, 14)
        Me.txtImpDtoComercial.Name = "txtImpDtoComercial"
        Me.txtImpDtoComercial.Properties.AccessibleName = "Importe"
        Me.txtImpDtoComercial.Properties.AdvancedModeOptions.Label = "Importe Dto.:"
        Me.txtImpDtoComercial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImpDtoComercial.Properties.Appearance.Options.UseFont = True
        Me.txtImpDtoComercial.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpDtoComercial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpDtoComercial.Properties.AutoHeight = False
        Me.txtImpDtoComercial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpDtoComercial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpDtoComercial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImpDtoComercial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImpDtoComercial.Properties.MaskSettings.Set("mask", "c")
        Me.txtImpDtoComercial.Properties.NullText = "0"
        Me.txtImpDtoComercial.Properties.ReadOnly = True
        Me.txtImpDtoComercial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpDtoComercial.Properties.UseMaskAsDisplayFormat = True
        Me.txtImpDtoComercial.Size = New System.Drawing.Size(80, 36)
        Me.txtImpDtoComercial.TabIndex = 474
        Me.txtImpDtoComercial.Tag = "numDescuentoPP"
        Me.txtImpDtoComercial.ToolTipTitle = "Importe Descuento Comercial"
        '
        'txtDtoMaterial
        '
        Me.txtDtoMaterial.EditValue = ""
        Me.txtDtoMaterial.Enabled = False
        Me.txtDtoMaterial.Location = New System.Drawing.Point(722, 14)
        Me.txtDtoMaterial.Name = "txtDtoMaterial"
        Me.txtDtoMaterial.Properties.AccessibleName = "Importe"
        Me.txtDtoMaterial.Properties.AdvancedModeOptions.Label = "Dto. Artículos:"
        Me.txtDtoMaterial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDtoMaterial.Properties.Appearance.Options.UseFont = True
        Me.txtDtoMaterial.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDtoMaterial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDtoMaterial.Properties.AutoHeight = False
        Me.txtDtoMaterial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDtoMaterial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtDtoMaterial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDtoMaterial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtDtoMaterial.Properties.MaskSettings.Set("mask", "c")
        Me.txtDtoMaterial.Properties.NullText = "0"
        Me.txtDtoMaterial.Properties.ReadOnly = True
        Me.txtDtoMaterial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDtoMaterial.Properties.UseMaskAsDisplayFormat = True
        Me.txtDtoMaterial.Size = New System.Drawing.Size(90, 36)
        Me.txtDtoMaterial.TabIndex = 472
        Me.txtDtoMaterial.Tag = "numDtoTotal"
        Me.txtDtoMaterial.ToolTipTitle = "Importe Descuento Material"
        '
        'txtPorDtoComerial
        '
        Me.txtPorDtoComerial.EditValue = ""
        Me.txtPorDtoComerial.Location = New System.Drawing.Point(863, 14)
        Me.txtPorDtoComerial.Name = "txtPorDtoComerial"
        Me.txtPorDtoComerial.Properties.AccessibleName = "Porcentaje"
        Me.txtPorDtoComerial.Properties.AdvancedModeOptions.Label = "% Dto."
        Me.txtPorDtoComerial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorDtoComerial.Properties.Appearance.Options.UseFont = True
        Me.txtPorDtoComerial.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorDtoComerial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorDtoComerial.Properties.AutoHeight = False
        Me.txtPorDtoComerial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorDtoComerial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorDtoComerial.Properties.MaskSettings.Set("mask", "P")
        Me.txtPorDtoComerial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtPorDtoComerial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPorDtoComerial.Properties.NullText = "0"
        Me.txtPorDtoComerial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPorDtoComerial.Properties.UseMaskAsDisplayFormat = True
        Me.txtPorDtoComerial.Size = New System.Drawing.Size(60, 36)
        Me.txtPorDtoComerial.TabIndex = 472
        Me.txtPorDtoComerial.Tag = "numPorDtoPP"
        Me.txtPorDtoComerial.ToolTipTitle = "Porcentaje Descuento Comercial"
        '
        'txtPortes
        '
        Me.txtPortes.EditValue = ""
        Me.txtPortes.Location = New System.Drawing.Point(633, 14)
        Me.txtPortes.Name = "txtPortes"
        Me.txtPortes.Properties.AccessibleName = "Importe"
        Me.txtPortes.Properties.AdvancedModeOptions.Label = "Portes:"
        Me.txtPortes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPortes.Properties.Appearance.Options.UseFont = True
        Me.txtPortes.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPortes.Properties.AutoHeight = False
        Me.txtPortes.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPortes.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPortes.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPortes.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtPortes.Properties.MaskSettings.Set("mask", "c")
        Me.txtPortes.Properties.NullText = "0"
        Me.txtPortes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPortes.Properties.UseMaskAsDisplayFormat = True
        Me.txtPortes.Size = New System.Drawing.Size(76, 36)
        Me.txtPortes.TabIndex = 472
        Me.txtPortes.Tag = "numPortes"
        Me.txtPortes.ToolTipTitle = "Portes"
        '
        'txtImpBruto
        '
        Me.txtImpBruto.EditValue = ""
        Me.txtImpBruto.Enabled = False
        Me.txtImpBruto.Location = New System.Drawing.Point(521, 14)
        Me.txtImpBruto.Name = "txtImpBruto"
        Me.txtImpBruto.Properties.AccessibleName = "Importe"
        Me.txtImpBruto.Properties.AdvancedModeOptions.Label = "Importe Bruto:"
        Me.txtImpBruto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImpBruto.Properties.Appearance.Options.UseFont = True
        Me.txtImpBruto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpBruto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpBruto.Properties.AutoHeight = False
        Me.txtImpBruto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpBruto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpBruto.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImpBruto.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImpBruto.Properties.MaskSettings.Set("mask", "c")
        Me.txtImpBruto.Properties.NullText = "0"
        Me.txtImpBruto.Properties.ReadOnly = True
        Me.txtImpBruto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpBruto.Properties.UseMaskAsDisplayFormat = True
        Me.txtImpBruto.Size = New System.Drawing.Size(99, 36)
        Me.txtImpBruto.TabIndex = 472
        Me.txtImpBruto.Tag = "numImpBruto"
        Me.txtImpBruto.ToolTipTitle = "Importe Bruto"
        '
        'txtTotVatios
        '
        Me.txtTotVatios.EditValue = "0"
        Me.txtTotVatios.Enabled = False
        Me.txtTotVatios.EnterMoveNextControl = True
        Me.txtTotVatios.Location = New System.Drawing.Point(114, 14)
        Me.txtTotVatios.Name = "txtTotVatios"
        Me.txtTotVatios.Properties.AccessibleName = "Entero"
        Me.txtTotVatios.Properties.AdvancedModeOptions.Label = "Vatios:"
        Me.txtTotVatios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTotVatios.Properties.Appearance.Options.UseFont = True
        Me.txtTotVatios.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotVatios.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotVatios.Properties.AutoHeight = False
        Me.txtTotVatios.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotVatios.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotVatios.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtTotVatios.Properties.MaskSettings.Set("mask", "d")
        Me.txtTotVatios.Properties.MaskSettings.Set("autoHideDecimalSeparator", True)
        Me.txtTotVatios.Properties.NullText = "0"
        Me.txtTotVatios.Properties.ReadOnly = True
        Me.txtTotVatios.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotVatios.Size = New System.Drawing.Size(53, 36)
        Me.txtTotVatios.TabIndex = 1210
        Me.txtTotVatios.Tag = "numVatios"
        Me.txtTotVatios.ToolTipTitle = "Total Vatios"
        '
        'txtBultos
        '
        Me.txtBultos.EditValue = "0"
        Me.txtBultos.Enabled = False
        Me.txtBultos.EnterMoveNextControl = True
        Me.txtBultos.Location = New System.Drawing.Point(57, 14)
        Me.txtBultos.Name = "txtBultos"
        Me.txtBultos.Properties.AccessibleName = "Cantidad"
        Me.txtBultos.Properties.AdvancedModeOptions.Label = "Pallets:"
        Me.txtBultos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtBultos.Properties.Appearance.Options.UseFont = True
        Me.txtBultos.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBultos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBultos.Properties.AutoHeight = False
        Me.txtBultos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBultos.Properties.NullText = "0"
        Me.txtBultos.Properties.ReadOnly = True
        Me.txtBultos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBultos.Size = New System.Drawing.Size(53, 36)
        Me.txtBultos.TabIndex = 1201
        Me.txtBultos.Tag = "numBultos"
        Me.txtBultos.ToolTipTitle = "Pallets"
        '
        'txtPeso
        '
        Me.txtPeso.EditValue = "0"
        Me.txtPeso.Enabled = False
        Me.txtPeso.EnterMoveNextControl = True
        Me.txtPeso.Location = New System.Drawing.Point(0, 14)
        Me.txtPeso.Name = "txtPeso"
        Me.txtPeso.Properties.AccessibleName = "Cantidad"
        Me.txtPeso.Properties.AdvancedModeOptions.Label = "Kilos:"
        Me.txtPeso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPeso.Properties.Appearance.Options.UseFont = True
        Me.txtPeso.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPeso.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPeso.Properties.AutoHeight = False
        Me.txtPeso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPeso.Properties.NullText = "0"
        Me.txtPeso.Properties.ReadOnly = True
        Me.txtPeso.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPeso.Size = New System.Drawing.Size(53, 36)
        Me.txtPeso.TabIndex = 1202
        Me.txtPeso.Tag = "numPeso"
        Me.txtPeso.ToolTipTitle = "Bultos"
        '
        'NavigationPage4
        '
        Me.NavigationPage4.Caption = "NavigationPage4"
        Me.NavigationPage4.Controls.Add(Me.txtImpTotalesp)
        Me.NavigationPage4.Controls.Add(Me.txtIVAesp)
        Me.NavigationPage4.Controls.Add(Me.txtREesp)
        Me.NavigationPage4.Controls.Add(Me.txtBIesp)
        Me.NavigationPage4.Controls.Add(Me.txtImpoTRANSesp)
        Me.NavigationPage4.Controls.Add(Me.txtImpoPEResp)
        Me.NavigationPage4.Controls.Add(Me.txtImpoMATesp)
        Me.NavigationPage4.Controls.Add(Me.chkUtilPREesp)
        Me.NavigationPage4.Controls.Add(Me.LabelControl17)
        Me.NavigationPage4.Controls.Add(Me.LabelControl63)
        Me.NavigationPage4.Name = "NavigationPage4"
        Me.NavigationPage4.Size = New System.Drawing.Size(1768, 65)
        '
        'txtImpTotalesp
        '
        Me.txtImpTotalesp.EditValue = ""
        Me.txtImpTotalesp.Enabled = False
        Me.txtImpTotalesp.Location = New System.Drawing.Point(1574, 6)
        Me.txtImpTotalesp.Name = "txtImpTotalesp"
        Me.txtImpTotalesp.Properties.AccessibleName = "Importe"
        Me.txtImpTotalesp.Properties.AdvancedModeOptions.Label = "Total Factura:"
        Me.txtImpTotalesp.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpTotalesp.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtImpTotalesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpTotalesp.Properties.Appearance.Options.UseFont = True
        Me.txtImpTotalesp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpTotalesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpTotalesp.Properties.AutoHeight = False
        Me.txtImpTotalesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpTotalesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpTotalesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImpTotalesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImpTotalesp.Properties.MaskSettings.Set("mask", "c")
        Me.txtImpTotalesp.Properties.NullText = "0"
        Me.txtImpTotalesp.Properties.ReadOnly = True
        Me.txtImpTotalesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpTotalesp.Properties.UseMaskAsDisplayFormat = True
        Me.txtImpTotalesp.Size = New System.Drawing.Size(165, 53)
        Me.txtImpTotalesp.TabIndex = 472
        Me.txtImpTotalesp.Tag = "numIMPTOTALesp"
        Me.txtImpTotalesp.ToolTipTitle = "Importe Total Pedido (Precios Especiales)"
        '
        'txtIVAesp
        '
        Me.txtIVAesp.EditValue = ""
        Me.txtIVAesp.Enabled = False
        Me.txtIVAesp.Location = New System.Drawing.Point(1440, 10)
        Me.txtIVAesp.Name = "txtIVAesp"
        Me.txtIVAesp.Properties.AccessibleName = "Importe"
        Me.txtIVAesp.Properties.AdvancedModeOptions.Label = "Total IVA:"
        Me.txtIVAesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIVAesp.Properties.Appearance.Options.UseFont = True
        Me.txtIVAesp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIVAesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtIVAesp.Properties.AutoHeight = False
        Me.txtIVAesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIVAesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtIVAesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtIVAesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtIVAesp.Properties.MaskSettings.Set("mask", "c")
        Me.txtIVAesp.Properties.NullText = "0"
        Me.txtIVAesp.Properties.ReadOnly = True
        Me.txtIVAesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIVAesp.Properties.UseMaskAsDisplayFormat = True
        Me.txtIVAesp.Size = New System.Drawing.Size(99, 44)
        Me.txtIVAesp.TabIndex = 472
        Me.txtIVAesp.Tag = "numIVAesp"
        Me.txtIVAesp.ToolTipTitle = "Total I.V.A. (Precios Especiales)"
        '
        'txtREesp
        '
        Me.txtREesp.EditValue = ""
        Me.txtREesp.Enabled = False
        Me.txtREesp.Location = New System.Drawing.Point(1335, 10)
        Me.txtREesp.Name = "txtREesp"
        Me.txtREesp.Properties.AccessibleName = "Importe"
        Me.txtREesp.Properties.AdvancedModeOptions.Label = "Total RE:"
        Me.txtREesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtREesp.Properties.Appearance.Options.UseFont = True
        Me.txtREesp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtREesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtREesp.Properties.AutoHeight = False
        Me.txtREesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtREesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtREesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtREesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtREesp.Properties.MaskSettings.Set("mask", "c")
        Me.txtREesp.Properties.NullText = "0"
        Me.txtREesp.Properties.ReadOnly = True
        Me.txtREesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtREesp.Properties.UseMaskAsDisplayFormat = True
        Me.txtREesp.Size = New System.Drawing.Size(99, 44)
        Me.txtREesp.TabIndex = 472
        Me.txtREesp.Tag = "numREesp"
        Me.txtREesp.ToolTipTitle = "Total R.E. (Precios Especiales)"
        '
        'txtBIesp
        '
        Me.txtBIesp.EditValue = ""
        Me.txtBIesp.Enabled = False
        Me.txtBIesp.Location = New System.Drawing.Point(1230, 10)
        Me.txtBIesp.Name = "txtBIesp"
        Me.txtBIesp.Properties.AccessibleName = "Importe"
        Me.txtBIesp.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBIesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBIesp.Properties.Appearance.Options.UseFont = True
        Me.txtBIesp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBIesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBIesp.Properties.AutoHeight = False
        Me.txtBIesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBIesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBIesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtBIesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtBIesp.Properties.MaskSettings.Set("mask", "c")
        Me.txtBIesp.Properties.NullText = "0"
        Me.txtBIesp.Properties.ReadOnly = True
        Me.txtBIesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBIesp.Properties.UseMaskAsDisplayFormat = True
        Me.txtBIesp.Size = New System.Drawing.Size(99, 44)
        Me.txtBIesp.TabIndex = 472
        Me.txtBIesp.Tag = "numBIesp"
        Me.txtBIesp.ToolTipTitle = "Base Imponible (Precios Especiales)"
        '
        'txtImpoTRANSesp
        '
        Me.txtImpoTRANSesp.EditValue = ""
        Me.txtImpoTRANSesp.Location = New System.Drawing.Point(1004, 14)
        Me.txtImpoTRANSesp.Name = "txtImpoTRANSesp"
        Me.txtImpoTRANSesp.Properties.AccessibleName = "Importe"
        Me.txtImpoTRANSesp.Properties.AdvancedModeOptions.Label = "Transporte:"
        Me.txtImpoTRANSesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImpoTRANSesp.Properties.Appearance.Options.UseFont = True
        Me.txtImpoTRANSesp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpoTRANSesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpoTRANSesp.Properties.AutoHeight = False
        Me.txtImpoTRANSesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpoTRANSesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpoTRANSesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImpoTRANSesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImpoTRANSesp.Properties.MaskSettings.Set("mask", "c")
        Me.txtImpoTRANSesp.Properties.NullText = "0"
        Me.txtImpoTRANSesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpoTRANSesp.Properties.UseMaskAsDisplayFormat = True
        Me.txtImpoTRANSesp.Size = New System.Drawing.Size(80, 36)
        Me.txtImpoTRANSesp.TabIndex = 472
        Me.txtImpoTRANSesp.Tag = "numImpoTRANSesp"
        Me.txtImpoTRANSesp.ToolTipTitle = "Importe Transporte (Precios Especiales)"
        '
        'txtImpoPEResp
        '
        Me.txtImpoPEResp.EditValue = ""
        Me.txtImpoPEResp.Location = New System.Drawing.Point(918, 14)
        Me.txtImpoPEResp.Name = "txtImpoPEResp"
        Me.txtImpoPEResp.Properties.AccessibleName = "Importe"
        Me.txtImpoPEResp.Properties.AdvancedModeOptions.Label = "Personal:"
        Me.txtImpoPEResp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImpoPEResp.Properties.Appearance.Options.UseFont = True
        Me.txtImpoPEResp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpoPEResp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpoPEResp.Properties.AutoHeight = False
        Me.txtImpoPEResp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpoPEResp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpoPEResp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImpoPEResp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImpoPEResp.Properties.MaskSettings.Set("mask", "c")
        Me.txtImpoPEResp.Properties.NullText = "0"
        Me.txtImpoPEResp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpoPEResp.Properties.UseMaskAsDisplayFormat = True
        Me.txtImpoPEResp.Size = New System.Drawing.Size(80, 36)
        Me.txtImpoPEResp.TabIndex = 472
        Me.txtImpoPEResp.Tag = "numImpoPEResp"
        Me.txtImpoPEResp.ToolTipTitle = "Importe Personal (Precios Especiales)"
        '
        'txtImpoMATesp
        '
        Me.txtImpoMATesp.EditValue = ""
        Me.txtImpoMATesp.Location = New System.Drawing.Point(832, 14)
        Me.txtImpoMATesp.Name = "txtImpoMATesp"
        Me.txtImpoMATesp.Properties.AccessibleName = "Importe"
        Me.txtImpoMATesp.Properties.AdvancedModeOptions.Label = "Materiales:"
        Me.txtImpoMATesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImpoMATesp.Properties.Appearance.Options.UseFont = True
        Me.txtImpoMATesp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpoMATesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpoMATesp.Properties.AutoHeight = False
        Me.txtImpoMATesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpoMATesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpoMATesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImpoMATesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImpoMATesp.Properties.MaskSettings.Set("mask", "c")
        Me.txtImpoMATesp.Properties.NullText = "0"
        Me.txtImpoMATesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpoMATesp.Properties.UseMaskAsDisplayFormat = True
        Me.txtImpoMATesp.Size = New System.Drawing.Size(80, 36)
        Me.txtImpoMATesp.TabIndex = 472
        Me.txtImpoMATesp.Tag = "numImpoMATesp"
        Me.txtImpoMATesp.ToolTipTitle = "Importe Material (Precios Especiales)"
        '
        'chkUtilPREesp
        '
        Me.chkUtilPREesp.Location = New System.Drawing.Point(550, 16)
        Me.chkUtilPREesp.Name = "chkUtilPREesp"
        Me.chkUtilPREesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUtilPREesp.Properties.Appearance.Options.UseFont = True
        Me.chkUtilPREesp.Properties.Appearance.Options.UseTextOptions = True
        Me.chkUtilPREesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkUtilPREesp.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkUtilPREesp.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkUtilPREesp.Properties.AutoHeight = False
        Me.chkUtilPREesp.Properties.Caption = "Utilizar Precios Especiales"
        Me.chkUtilPREesp.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkUtilPREesp.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
    End Sub

End Class
