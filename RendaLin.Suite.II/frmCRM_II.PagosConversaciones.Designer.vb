Partial Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRM_II))
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.lblResumenGastosDietas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblResumenGastosDietas.Properties.AutoHeight = False
        Me.lblResumenGastosDietas.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosDietas.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosDietas.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosDietas.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosDietas.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosDietas.Properties.NullText = "0"
        Me.lblResumenGastosDietas.Properties.ReadOnly = True
        Me.lblResumenGastosDietas.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosDietas.Size = New System.Drawing.Size(109, 23)
        Me.lblResumenGastosDietas.TabIndex = 1724
        Me.lblResumenGastosDietas.Tag = ""
        Me.lblResumenGastosVehiculos.EditValue = ""
        Me.lblResumenGastosVehiculos.Location = New System.Drawing.Point(449, 148)
        Me.lblResumenGastosVehiculos.Name = "lblResumenGastosVehiculos"
        Me.lblResumenGastosVehiculos.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosVehiculos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblResumenGastosVehiculos.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosVehiculos.Properties.Appearance.Options.UseTextOptions = True
        Me.lblResumenGastosVehiculos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblResumenGastosVehiculos.Properties.AutoHeight = False
        Me.lblResumenGastosVehiculos.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosVehiculos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosVehiculos.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosVehiculos.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosVehiculos.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosVehiculos.Properties.NullText = "0"
        Me.lblResumenGastosVehiculos.Properties.ReadOnly = True
        Me.lblResumenGastosVehiculos.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosVehiculos.Size = New System.Drawing.Size(109, 23)
        Me.lblResumenGastosVehiculos.TabIndex = 1722
        Me.lblResumenGastosVehiculos.Tag = ""
        Me.lblResumenGastosCompras.EditValue = ""
        Me.lblResumenGastosCompras.Location = New System.Drawing.Point(449, 123)
        Me.lblResumenGastosCompras.Name = "lblResumenGastosCompras"
        Me.lblResumenGastosCompras.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosCompras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblResumenGastosCompras.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosCompras.Properties.Appearance.Options.UseTextOptions = True
        Me.lblResumenGastosCompras.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblResumenGastosCompras.Properties.AutoHeight = False
        Me.lblResumenGastosCompras.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosCompras.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosCompras.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosCompras.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosCompras.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosCompras.Properties.NullText = "0"
        Me.lblResumenGastosCompras.Properties.ReadOnly = True
        Me.lblResumenGastosCompras.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosCompras.Size = New System.Drawing.Size(109, 23)
        Me.lblResumenGastosCompras.TabIndex = 1721
        Me.lblResumenGastosCompras.Tag = ""
        Me.lblResumenGastosDietasPSA.EditValue = ""
        Me.lblResumenGastosDietasPSA.Location = New System.Drawing.Point(449, 223)
        Me.lblResumenGastosDietasPSA.Name = "lblResumenGastosDietasPSA"
        Me.lblResumenGastosDietasPSA.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosDietasPSA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblResumenGastosDietasPSA.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosDietasPSA.Properties.Appearance.Options.UseTextOptions = True
        Me.lblResumenGastosDietasPSA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblResumenGastosDietasPSA.Properties.AutoHeight = False
        Me.lblResumenGastosDietasPSA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosDietasPSA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosDietasPSA.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosDietasPSA.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosDietasPSA.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosDietasPSA.Properties.NullText = "0"
        Me.lblResumenGastosDietasPSA.Properties.ReadOnly = True
        Me.lblResumenGastosDietasPSA.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosDietasPSA.Size = New System.Drawing.Size(109, 23)
        Me.lblResumenGastosDietasPSA.TabIndex = 1719
        Me.lblResumenGastosDietasPSA.Tag = ""
        Me.lblResumenGastosPersonalSA.EditValue = ""
        Me.lblResumenGastosPersonalSA.Location = New System.Drawing.Point(449, 198)
        Me.lblResumenGastosPersonalSA.Name = "lblResumenGastosPersonalSA"
        Me.lblResumenGastosPersonalSA.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosPersonalSA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblResumenGastosPersonalSA.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosPersonalSA.Properties.Appearance.Options.UseTextOptions = True
        Me.lblResumenGastosPersonalSA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblResumenGastosPersonalSA.Properties.AutoHeight = False
        Me.lblResumenGastosPersonalSA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosPersonalSA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosPersonalSA.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosPersonalSA.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosPersonalSA.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosPersonalSA.Properties.NullText = "0"
        Me.lblResumenGastosPersonalSA.Properties.ReadOnly = True
        Me.lblResumenGastosPersonalSA.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosPersonalSA.Size = New System.Drawing.Size(109, 23)
        Me.lblResumenGastosPersonalSA.TabIndex = 1718
        Me.lblResumenGastosPersonalSA.Tag = ""
        Me.lblResumenGastosOperarios.EditValue = ""
        Me.lblResumenGastosOperarios.Location = New System.Drawing.Point(448, 73)
        Me.lblResumenGastosOperarios.Name = "lblResumenGastosOperarios"
        Me.lblResumenGastosOperarios.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosOperarios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblResumenGastosOperarios.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosOperarios.Properties.Appearance.Options.UseTextOptions = True
        Me.lblResumenGastosOperarios.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblResumenGastosOperarios.Properties.AutoHeight = False
        Me.lblResumenGastosOperarios.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosOperarios.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosOperarios.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosOperarios.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosOperarios.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosOperarios.Properties.NullText = "0"
        Me.lblResumenGastosOperarios.Properties.ReadOnly = True
        Me.lblResumenGastosOperarios.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosOperarios.Size = New System.Drawing.Size(109, 23)
        Me.lblResumenGastosOperarios.TabIndex = 1716
        Me.lblResumenGastosOperarios.Tag = ""
        Me.lblResumenGastosVarios.EditValue = ""
        Me.lblResumenGastosVarios.Location = New System.Drawing.Point(448, 48)
        Me.lblResumenGastosVarios.Name = "lblResumenGastosVarios"
        Me.lblResumenGastosVarios.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosVarios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblResumenGastosVarios.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosVarios.Properties.Appearance.Options.UseTextOptions = True
        Me.lblResumenGastosVarios.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblResumenGastosVarios.Properties.AutoHeight = False
        Me.lblResumenGastosVarios.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosVarios.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosVarios.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosVarios.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosVarios.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosVarios.Properties.NullText = "0"
        Me.lblResumenGastosVarios.Properties.ReadOnly = True
        Me.lblResumenGastosVarios.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosVarios.Size = New System.Drawing.Size(109, 23)
        Me.lblResumenGastosVarios.TabIndex = 1715
        Me.lblResumenGastosVarios.Tag = ""
        Me.txtPorComision.EditValue = ""
        Me.txtPorComision.Location = New System.Drawing.Point(94, 248)
        Me.txtPorComision.Name = "txtPorComision"
        Me.txtPorComision.Properties.AccessibleName = "Porcentaje"
        Me.txtPorComision.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorComision.Properties.Appearance.Options.UseFont = True
        Me.txtPorComision.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorComision.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorComision.Properties.AutoHeight = False
        Me.txtPorComision.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorComision.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorComision.Properties.Mask.BeepOnError = True
        Me.txtPorComision.Properties.MaskSettings.Set("mask", "d")
        Me.txtPorComision.Properties.NullText = "0"
        Me.txtPorComision.Properties.ValidateOnEnterKey = True
        Me.txtPorComision.Size = New System.Drawing.Size(67, 23)
        Me.txtPorComision.TabIndex = 1714
        Me.LabelControl53.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl53.Appearance.Options.UseFont = True
        Me.LabelControl53.Location = New System.Drawing.Point(94, 227)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(67, 15)
        Me.LabelControl53.TabIndex = 1713
        Me.LabelControl53.Text = "% Comisión:"
        Me.cmdCalcuComi.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdCalcuComi.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalcuComi.Appearance.Options.UseBackColor = True
        Me.cmdCalcuComi.Appearance.Options.UseFont = True
        Me.cmdCalcuComi.Appearance.Options.UseTextOptions = True
        Me.cmdCalcuComi.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdCalcuComi.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdCalcuComi.AppearanceHovered.Options.UseBackColor = True
        Me.cmdCalcuComi.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdCalcuComi.AppearancePressed.Options.UseBackColor = True
        Me.cmdCalcuComi.ImageOptions.SvgImage = CType(resources.GetObject("cmdCalcuComi.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCalcuComi.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCalcuComi.Location = New System.Drawing.Point(167, 248)
        Me.cmdCalcuComi.Name = "cmdCalcuComi"
        Me.cmdCalcuComi.Size = New System.Drawing.Size(22, 23)
        Me.cmdCalcuComi.TabIndex = 1712
        Me.LabelControl52.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl52.Appearance.Options.UseFont = True
        Me.LabelControl52.Location = New System.Drawing.Point(306, 252)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl52.TabIndex = 1709
        Me.LabelControl52.Text = "Comisión:"
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Location = New System.Drawing.Point(306, 177)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(63, 15)
        Me.LabelControl25.TabIndex = 1621
        Me.LabelControl25.Text = "IRPF + TC1:"
        Me.cmdVerResumen.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVerResumen.Appearance.Options.UseFont = True
        Me.cmdVerResumen.Appearance.Options.UseTextOptions = True
        Me.cmdVerResumen.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdVerResumen.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdVerResumen.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVerResumen.AppearanceHovered.Options.UseFont = True
        Me.cmdVerResumen.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVerResumen.AppearancePressed.Options.UseFont = True
        Me.cmdVerResumen.ImageOptions.SvgImage = CType(resources.GetObject("cmdVerResumen.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdVerResumen.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdVerResumen.Location = New System.Drawing.Point(621, 297)
        Me.cmdVerResumen.Name = "cmdVerResumen"
        Me.cmdVerResumen.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdVerResumen.Size = New System.Drawing.Size(105, 44)
        ToolTipTitleItem37.Text = "Acción:"
        ToolTipItem13.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Resumen Costes y Beneficios"
        ToolTipTitleItem38.LeftIndent = 6
        SuperToolTip13.Items.Add(ToolTipTitleItem37)
        SuperToolTip13.Items.Add(ToolTipItem13)
        SuperToolTip13.Items.Add(ToolTipTitleItem38)
        Me.cmdVerResumen.SuperTip = SuperToolTip13
        Me.cmdVerResumen.TabIndex = 1620
        Me.cmdVerResumen.Text = "Resumen Presupuestos"
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl44.Appearance.Options.UseFont = True
        Me.LabelControl44.Location = New System.Drawing.Point(508, 25)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(49, 17)
        Me.LabelControl44.TabIndex = 1418
        Me.LabelControl44.Text = "Importe"
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl46.Appearance.Options.UseFont = True
        Me.LabelControl46.Location = New System.Drawing.Point(306, 152)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(56, 15)
        Me.LabelControl46.TabIndex = 1416
        Me.LabelControl46.Text = "Vehículos:"
        Me.cboAcciones.EditValue = ""
        Me.cboAcciones.EnterMoveNextControl = True
        Me.cboAcciones.Location = New System.Drawing.Point(35, 35)
        Me.cboAcciones.Name = "cboAcciones"
        Me.cboAcciones.Properties.AdvancedModeOptions.Label = "Opciones:"
        Me.cboAcciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAcciones.Properties.Appearance.Options.UseFont = True
        Me.cboAcciones.Properties.AutoHeight = False
        Me.cboAcciones.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboAcciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboAcciones.Size = New System.Drawing.Size(154, 36)
        Me.cboAcciones.TabIndex = 26
        Me.cboAcciones.Tag = ""
        Me.LabelControl45.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl45.Appearance.Options.UseFont = True
        Me.LabelControl45.Location = New System.Drawing.Point(306, 127)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl45.TabIndex = 1414
        Me.LabelControl45.Text = "Proveedores:"
        Me.LabelControl50.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl50.Appearance.Options.UseFont = True
        Me.LabelControl50.Location = New System.Drawing.Point(306, 327)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(100, 17)
        Me.LabelControl50.TabIndex = 1412
        Me.LabelControl50.Text = "TOTAL GASTOS:"
        Me.LabelControl49.Appearance.Options.UseTextOptions = True
        Me.LabelControl49.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl49.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl49.Location = New System.Drawing.Point(449, 292)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(109, 16)
        Me.LabelControl49.TabIndex = 1411
        Me.LabelControl49.Text = "________________________________"
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.Location = New System.Drawing.Point(306, 52)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(77, 15)
        Me.LabelControl43.TabIndex = 1405
        Me.LabelControl43.Text = "Gastos Varios:"
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.Location = New System.Drawing.Point(306, 227)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl41.TabIndex = 1404
        Me.LabelControl41.Text = "Dietas:"
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl42.Appearance.Options.UseFont = True
        Me.LabelControl42.Location = New System.Drawing.Point(306, 202)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(112, 15)
        Me.LabelControl42.TabIndex = 1403
        Me.LabelControl42.Text = "Personal sin Asignar:"
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.Location = New System.Drawing.Point(306, 102)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl40.TabIndex = 1402
        Me.LabelControl40.Text = "Dietas:"
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.Location = New System.Drawing.Point(306, 77)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(57, 15)
        Me.LabelControl39.TabIndex = 1401
        Me.LabelControl39.Text = "Operarios:"
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.Location = New System.Drawing.Point(35, 12)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(139, 17)
        Me.LabelControl38.TabIndex = 1400
        Me.LabelControl38.Text = "RESUMEN DE GASTOS:"
        Me.TabPagePagos.Caption = "Control de Pagos"
        Me.TabPagePagos.Controls.Add(Me.cmdAñadirPago)
        Me.TabPagePagos.Controls.Add(Me.GridPagos)
        Me.TabPagePagos.ImageOptions.SvgImage = CType(resources.GetObject("TabPagePagos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabPagePagos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabPagePagos.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPagePagos.Name = "TabPagePagos"
        Me.TabPagePagos.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPagePagos.Size = New System.Drawing.Size(778, 368)
        Me.cmdAñadirPago.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAñadirPago.Appearance.Options.UseFont = True
        Me.cmdAñadirPago.Appearance.Options.UseTextOptions = True
        Me.cmdAñadirPago.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdAñadirPago.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdAñadirPago.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAñadirPago.AppearanceHovered.Options.UseFont = True
        Me.cmdAñadirPago.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAñadirPago.AppearancePressed.Options.UseFont = True
        Me.cmdAñadirPago.ImageOptions.SvgImage = CType(resources.GetObject("cmdAñadirPago.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAñadirPago.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAñadirPago.Location = New System.Drawing.Point(24, 5)
        Me.cmdAñadirPago.Name = "cmdAñadirPago"
        Me.cmdAñadirPago.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAñadirPago.Size = New System.Drawing.Size(103, 27)
        Me.cmdAñadirPago.TabIndex = 1613
        Me.cmdAñadirPago.Text = "Añadir Pago"
        Me.GridPagos.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.First.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridPagos.EmbeddedNavigator.TextStringFormat = ""
        Me.GridPagos.Location = New System.Drawing.Point(0, 37)
        Me.GridPagos.MainView = Me.GridPagosView
        Me.GridPagos.Name = "GridPagos"
        Me.GridPagos.Size = New System.Drawing.Size(778, 334)
        Me.GridPagos.TabIndex = 1612
        Me.GridPagos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridPagosView})
        Me.GridPagosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridPagosBand})
        Me.GridPagosView.GridControl = Me.GridPagos
        Me.GridPagosView.Name = "GridPagosView"
        Me.GridPagosView.OptionsBehavior.Editable = False
        Me.GridPagosView.OptionsFind.FindDelay = 100
        Me.GridPagosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridPagosView.OptionsSelection.MultiSelect = True
        Me.GridPagosView.OptionsView.ShowGroupPanel = False
        Me.GridPagosBand.Name = "GridPagosBand"
        Me.GridPagosBand.VisibleIndex = 0
        Me.GridPagosBand.Width = 75
        Me.slueDocPendientes.EditValue = ""
        Me.slueDocPendientes.Location = New System.Drawing.Point(268, 448)
        Me.slueDocPendientes.Name = "slueDocPendientes"
        Me.slueDocPendientes.Properties.AccessibleName = "TEXTO"
        Me.slueDocPendientes.Properties.AdvancedModeOptions.Label = "Seleccione el Documento:"
        Me.slueDocPendientes.Properties.AutoHeight = False
        Me.slueDocPendientes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueDocPendientes.Properties.NullText = ""
        Me.slueDocPendientes.Properties.PopupView = Me.slueDocPendientesView
        Me.slueDocPendientes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueDocPendientes.Size = New System.Drawing.Size(164, 36)
        Me.slueDocPendientes.TabIndex = 10
        Me.slueDocPendientes.Tag = ""
        Me.slueDocPendientes.ToolTip = "Nombre"
        Me.slueDocPendientesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueDocPendientesView.Name = "slueDocPendientesView"
        Me.slueDocPendientesView.OptionsFind.FindDelay = 100
        Me.slueDocPendientesView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.slueDocPendientesView.OptionsFind.ShowClearButton = False
        Me.slueDocPendientesView.OptionsFind.ShowCloseButton = False
        Me.slueDocPendientesView.OptionsFind.ShowFindButton = False
        Me.slueDocPendientesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueDocPendientesView.OptionsView.ShowGroupPanel = False
        Me.cmdAñadirPreCli.ImageOptions.SvgImage = CType(resources.GetObject("cmdAñadirPreCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAñadirPreCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAñadirPreCli.Location = New System.Drawing.Point(438, 448)
        Me.cmdAñadirPreCli.Name = "cmdAñadirPreCli"
        Me.cmdAñadirPreCli.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAñadirPreCli.Size = New System.Drawing.Size(82, 36)
        Me.cmdAñadirPreCli.TabIndex = 1606
        Me.cmdAñadirPreCli.Text = "Vincular"
        Me.cmdAñadirPreCli.ToolTipTitle = "Introducir ó Modificar Línea de Detalle"
        Me.cboTipoDoc.EditValue = ""
        Me.cboTipoDoc.EnterMoveNextControl = True
        Me.cboTipoDoc.Location = New System.Drawing.Point(59, 448)
        Me.cboTipoDoc.Name = "cboTipoDoc"
        Me.cboTipoDoc.Properties.AdvancedModeOptions.Label = "Tipo Documento:"
        Me.cboTipoDoc.Properties.AutoHeight = False
        Me.cboTipoDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoDoc.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboTipoDoc.Size = New System.Drawing.Size(203, 36)
        Me.cboTipoDoc.TabIndex = 1608
        Me.cboTipoDoc.Tag = ""
        Me.TabPane.Controls.Add(Me.TabPageConversaciones)
        Me.TabPane.Controls.Add(Me.TabPageAdjuntos)
        Me.TabPane.Controls.Add(Me.TabPageGoogleDrive)
        Me.TabPane.Controls.Add(Me.TabPageFotos)
        Me.TabPane.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPane.Location = New System.Drawing.Point(1115, 21)
        Me.TabPane.Name = "TabPane"
        Me.TabPane.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPane.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabPageConversaciones, Me.TabPageAdjuntos, Me.TabPageGoogleDrive, Me.TabPageFotos})
        Me.TabPane.RegularSize = New System.Drawing.Size(778, 403)
        Me.TabPane.SelectedPage = Me.TabPageConversaciones
        Me.TabPane.Size = New System.Drawing.Size(778, 403)
        Me.TabPane.TabIndex = 1611
        Me.TabPane.Text = "TabPane2"
        Me.TabPageConversaciones.Caption = "Conversaciones"
        Me.TabPageConversaciones.Controls.Add(Me.cmdActu)
        Me.TabPageConversaciones.Controls.Add(Me.GridConversaciones)
        Me.TabPageConversaciones.Controls.Add(Me.dtFechaProxAviso)
        Me.TabPageConversaciones.Controls.Add(Me.txtConversacion)
        Me.TabPageConversaciones.Controls.Add(Me.rgAvisos)
        Me.TabPageConversaciones.Controls.Add(Me.cmdConversacion)
        Me.TabPageConversaciones.Controls.Add(Me.dtFecAviso)
        Me.TabPageConversaciones.ImageOptions.SvgImage = CType(resources.GetObject("TabPageConversaciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabPageConversaciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabPageConversaciones.Name = "TabPageConversaciones"
        Me.TabPageConversaciones.Size = New System.Drawing.Size(778, 368)
        Me.cmdActu.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActu.Appearance.Options.UseFont = True
        Me.cmdActu.ImageOptions.SvgImage = CType(resources.GetObject("cmdActu.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActu.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActu.Location = New System.Drawing.Point(694, 31)
        Me.cmdActu.Name = "cmdActu"
        Me.cmdActu.Size = New System.Drawing.Size(82, 36)
        Me.cmdActu.TabIndex = 1810
        Me.cmdActu.Text = "Actualizar"
        Me.GridConversaciones.AllowDrop = True
        Me.GridConversaciones.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.First.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.TextStringFormat = ""
        Me.GridConversaciones.Location = New System.Drawing.Point(0, 71)
        Me.GridConversaciones.MainView = Me.GridConversacionesView
        Me.GridConversaciones.Name = "GridConversaciones"
        Me.GridConversaciones.Size = New System.Drawing.Size(778, 297)
        Me.GridConversaciones.TabIndex = 914
        Me.GridConversaciones.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridConversacionesView})
        Me.GridConversacionesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridConversacionesBand})
        Me.GridConversacionesView.GridControl = Me.GridConversaciones
        Me.GridConversacionesView.Name = "GridConversacionesView"
        Me.GridConversacionesView.OptionsBehavior.Editable = False
        Me.GridConversacionesView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.GridConversacionesView.OptionsView.ShowGroupPanel = False
        Me.GridConversacionesBand.Name = "GridConversacionesBand"
        Me.GridConversacionesBand.VisibleIndex = 0
        Me.GridConversacionesBand.Width = 75
        Me.dtFechaProxAviso.EditValue = ""
        Me.dtFechaProxAviso.EnterMoveNextControl = True
        Me.dtFechaProxAviso.Location = New System.Drawing.Point(606, 31)
        Me.dtFechaProxAviso.Name = "dtFechaProxAviso"
        Me.dtFechaProxAviso.Properties.AdvancedModeOptions.Label = "Contacto:"
        Me.dtFechaProxAviso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaProxAviso.Properties.Appearance.Options.UseFont = True
        Me.dtFechaProxAviso.Properties.AutoHeight = False
        Me.dtFechaProxAviso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaProxAviso.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaProxAviso.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Fluent
        Me.dtFechaProxAviso.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaProxAviso.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaProxAviso.Properties.EditFormat.FormatString = ""
        Me.dtFechaProxAviso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaProxAviso.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaProxAviso.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaProxAviso.Properties.UseReadOnlyAppearance = False
        Me.dtFechaProxAviso.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFechaProxAviso.Size = New System.Drawing.Size(82, 36)
        Me.dtFechaProxAviso.TabIndex = 1808
        Me.dtFechaProxAviso.Tag = ""
        Me.txtConversacion.Location = New System.Drawing.Point(0, 5)
        Me.txtConversacion.Name = "txtConversacion"
        Me.txtConversacion.Properties.AdvancedModeOptions.Label = "Conversación:"
    End Sub

End Class
