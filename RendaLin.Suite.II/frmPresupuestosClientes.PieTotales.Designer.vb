Partial Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        CType(Me.txtTotalIva.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerSignature", "allowNull=False")
        CType(Me.txtTotalIva.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c")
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
        CType(Me.txtTotalRe.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        CType(Me.txtTotalRe.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerSignature", "allowNull=False")
        CType(Me.txtTotalRe.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c")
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
        CType(Me.txtBaseImponible.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        CType(Me.txtBaseImponible.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerSignature", "allowNull=False")
        CType(Me.txtBaseImponible.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c")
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
        CType(Me.txtImpDtoComercial.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        CType(Me.txtImpDtoComercial.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerSignature", "allowNull=False")
        CType(Me.txtImpDtoComercial.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c")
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
        CType(Me.txtDtoMaterial.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        CType(Me.txtDtoMaterial.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerSignature", "allowNull=False")
        CType(Me.txtDtoMaterial.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c")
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
        CType(Me.txtPorDtoComerial.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "P")
        CType(Me.txtPorDtoComerial.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerSignature", "allowNull=False")
        CType(Me.txtPorDtoComerial.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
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
        CType(Me.txtPortes.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        CType(Me.txtPortes.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerSignature", "allowNull=False")
        CType(Me.txtPortes.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c")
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
        CType(Me.txtImpBruto.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        CType(Me.txtImpBruto.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerSignature", "allowNull=False")
        CType(Me.txtImpBruto.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c")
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
        CType(Me.txtTotVatios.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        CType(Me.txtTotVatios.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerSignature", "allowNull=False")
        CType(Me.txtTotVatios.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "d")
        CType(Me.txtTotVatios.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("autoHideDecimalSeparator", True)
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
        Me.NavigationPage4.Size = New System.Drawing.Size(1778, 65)
        '
        'txtImpTotalesp
        '
        Me.txtImpTotalesp.EditValue = ""
        Me.txtImpTotalesp.Enabled = False
        Me.txtImpTotalesp.Location = New System.Drawing.Point(1574, 6)
        Me.txtImpTotalesp.Name = "txtImpTotalesp"
        Me.txtImpTotalesp.Properties.AccessibleName = "Importe"
        Me.txtImpTotalesp.Properties.AdvancedModeOptions.Label = "Total Presupuesto:"
        Me.txtImpTotalesp.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpTotalesp.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtImpTotalesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpTotalesp.Properties.Appearance.Options.UseFont = True
        Me.txtImpTotalesp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpTotalesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpTotalesp.Properties.AutoHeight = False
        Me.txtImpTotalesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpTotalesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.txtImpTotalesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        CType(Me.txtImpTotalesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerSignature", "allowNull=False")
        CType(Me.txtImpTotalesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c")
        Me.txtImpTotalesp.Properties.NullText = "0"
        Me.txtImpTotalesp.Properties.ReadOnly = True
        Me.txtImpTotalesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpTotalesp.Properties.UseMaskAsDisplayFormat = True
        Me.txtImpTotalesp.Size = New System.Drawing.Size(165, 53)
        Me.txtImpTotalesp.TabIndex = 472
        Me.txtImpTotalesp.Tag = "numIMPTOTALesp"
        Me.txtImpTotalesp.ToolTipTitle = "Importe Total Presupuesto (Precios Especiales)"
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
        CType(Me.txtIVAesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        CType(Me.txtIVAesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerSignature", "allowNull=False")
        CType(Me.txtIVAesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c")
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
        CType(Me.txtREesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        CType(Me.txtREesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerSignature", "allowNull=False")
        CType(Me.txtREesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c")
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
        CType(Me.txtBIesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        CType(Me.txtBIesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerSignature", "allowNull=False")
        CType(Me.txtBIesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c")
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
        CType(Me.txtImpoTRANSesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        CType(Me.txtImpoTRANSesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerSignature", "allowNull=False")
        CType(Me.txtImpoTRANSesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c")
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
        CType(Me.txtImpoPEResp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        CType(Me.txtImpoPEResp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerSignature", "allowNull=False")
        CType(Me.txtImpoPEResp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c")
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
        CType(Me.txtImpoMATesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        CType(Me.txtImpoMATesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("MaskManagerSignature", "allowNull=False")
        CType(Me.txtImpoMATesp.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "c")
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
        Me.chkUtilPREesp.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        Me.chkUtilPREesp.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkUtilPREesp.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkUtilPREesp.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkUtilPREesp.Size = New System.Drawing.Size(177, 31)
        Me.chkUtilPREesp.TabIndex = 2283
        Me.chkUtilPREesp.Tag = "bolUtilPREesp"
        Me.chkUtilPREesp.ToolTipTitle = "Utilizar Precios Especiales"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Location = New System.Drawing.Point(22, 22)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(158, 21)
        Me.LabelControl17.TabIndex = 1285
        Me.LabelControl17.Text = "PRECIOS ESPECIALES"
        '
        'LabelControl63
        '
        Me.LabelControl63.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl63.Appearance.Options.UseFont = True
        Me.LabelControl63.Appearance.Options.UseTextOptions = True
        Me.LabelControl63.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl63.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl63.Location = New System.Drawing.Point(230, 14)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(230, 37)
        Me.LabelControl63.TabIndex = 1173
        Me.LabelControl63.Text = "¡NOTA! - Los Precios Especiales ANULAN los Importes Reales del Documento."
        '
        'NavigationPage17
        '
        Me.NavigationPage17.Caption = "NavigationPage17"
        Me.NavigationPage17.Controls.Add(Me.LabelControl8)
        Me.NavigationPage17.Controls.Add(Me.chkTachado)
        Me.NavigationPage17.Controls.Add(Me.chkSubrayado)
        Me.NavigationPage17.Controls.Add(Me.chkItalica)
        Me.NavigationPage17.Controls.Add(Me.chkNegrita)
        Me.NavigationPage17.Controls.Add(Me.ColorFondo)
        Me.NavigationPage17.Controls.Add(Me.cmdGuardarFuente)
        Me.NavigationPage17.Controls.Add(Me.ColorFuente)
        Me.NavigationPage17.Controls.Add(Me.feFuenteLinea)
        Me.NavigationPage17.Controls.Add(Me.seTamaño)
        Me.NavigationPage17.Name = "NavigationPage17"
        Me.NavigationPage17.Size = New System.Drawing.Size(1778, 65)
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(22, 22)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(373, 21)
        Me.LabelControl8.TabIndex = 2288
        Me.LabelControl8.Text = "FORMATO CELDA DE LA COLUMNA DESCRIPCIÓN"
        '
        'chkTachado
        '
        Me.chkTachado.Location = New System.Drawing.Point(806, 17)
        Me.chkTachado.Name = "chkTachado"
        Me.chkTachado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTachado.Properties.Appearance.Options.UseFont = True
        Me.chkTachado.Properties.Appearance.Options.UseTextOptions = True
        Me.chkTachado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkTachado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkTachado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkTachado.Properties.AutoHeight = False
        Me.chkTachado.Properties.Caption = "Tachado"
        Me.chkTachado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        Me.chkTachado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkTachado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkTachado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkTachado.Size = New System.Drawing.Size(78, 31)
        Me.chkTachado.TabIndex = 2287
        Me.chkTachado.Tag = ""
        '
        'chkSubrayado
        '
        Me.chkSubrayado.Location = New System.Drawing.Point(688, 17)
        Me.chkSubrayado.Name = "chkSubrayado"
        Me.chkSubrayado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSubrayado.Properties.Appearance.Options.UseFont = True
        Me.chkSubrayado.Properties.Appearance.Options.UseTextOptions = True
        Me.chkSubrayado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkSubrayado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkSubrayado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkSubrayado.Properties.AutoHeight = False
        Me.chkSubrayado.Properties.Caption = "Subrayado"
        Me.chkSubrayado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        Me.chkSubrayado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSubrayado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSubrayado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkSubrayado.Size = New System.Drawing.Size(94, 31)
        Me.chkSubrayado.TabIndex = 2286
        Me.chkSubrayado.Tag = ""
    End Sub

End Class
