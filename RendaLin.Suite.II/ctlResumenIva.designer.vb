Partial Class ctlResumenIva
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblIRPF = New DevExpress.XtraEditors.LabelControl()
        Me.txtPorIrpf = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteIrpf = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorGastosGestion = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporteDtoComer4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteDtoComer3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteDtoComer2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteDtoComer1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDtoComercial = New DevExpress.XtraEditors.LabelControl()
        Me.txtPorDtoComer = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpDtoComer = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGastosGestion = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPorRecargoFin = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpRecargoFin = New DevExpress.XtraEditors.TextEdit()
        Me.lblRetencion = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPorRetencion = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpRetencion = New DevExpress.XtraEditors.TextEdit()
        Me.lblRecargoFinan = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotalImporte = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalRE = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalIVA = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalBI = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalDto = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalBruto = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporteTotalPortes = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteTotal4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteTotal3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteTotal2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteTotal1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporteRe4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteRe3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteRe2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteRe1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorRe4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorRe3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorRe2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorRe1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporteIvaPortes = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteIva4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteIva3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteIva2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteIva1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorIvaPortes = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorIva4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorIva3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorIva2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorIva1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBaseImponiblePortes = New DevExpress.XtraEditors.TextEdit()
        Me.txtBaseImponible4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBaseImponible3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBaseImponible2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBaseImponible1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteDto4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteDto3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteDto2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteDto1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteBruto4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteBruto3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteBruto2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporteBruto1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.slueReferencias = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewReferencias = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtTotalDoc = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtPorIrpf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteIrpf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorGastosGestion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteDtoComer4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteDtoComer3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteDtoComer2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteDtoComer1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorDtoComer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpDtoComer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGastosGestion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorRecargoFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpRecargoFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorRetencion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpRetencion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalImporte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalRE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalIVA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalBI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalDto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalBruto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteTotalPortes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteTotal4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteTotal3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteTotal2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteTotal1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteRe4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteRe3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteRe2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteRe1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorRe4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorRe3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorRe2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorRe1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteIvaPortes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteIva4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteIva3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteIva2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteIva1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorIvaPortes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorIva4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorIva3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorIva2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorIva1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaseImponiblePortes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaseImponible4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaseImponible3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaseImponible2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaseImponible1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteDto4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteDto3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteDto2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteDto1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteBruto4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteBruto3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteBruto2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteBruto1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueReferencias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewReferencias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblIRPF
        '
        Me.lblIRPF.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblIRPF.Appearance.Options.UseFont = True
        Me.lblIRPF.Location = New System.Drawing.Point(650, 336)
        Me.lblIRPF.Name = "lblIRPF"
        Me.lblIRPF.Size = New System.Drawing.Size(48, 15)
        Me.lblIRPF.TabIndex = 1238
        Me.lblIRPF.Text = "% I.R.P.F:"
        '
        'txtPorIrpf
        '
        Me.txtPorIrpf.EditValue = ""
        Me.txtPorIrpf.Location = New System.Drawing.Point(716, 332)
        Me.txtPorIrpf.Name = "txtPorIrpf"
        Me.txtPorIrpf.Properties.AccessibleName = "Porcentaje"
        Me.txtPorIrpf.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorIrpf.Properties.Appearance.Options.UseFont = True
        Me.txtPorIrpf.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorIrpf.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorIrpf.Properties.AutoHeight = False
        Me.txtPorIrpf.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorIrpf.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorIrpf.Properties.NullText = "0"
        Me.txtPorIrpf.Size = New System.Drawing.Size(61, 23)
        Me.txtPorIrpf.TabIndex = 1237
        Me.txtPorIrpf.Tag = "numPorIrpf"
        '
        'txtImporteIrpf
        '
        Me.txtImporteIrpf.EditValue = ""
        Me.txtImporteIrpf.Enabled = False
        Me.txtImporteIrpf.Location = New System.Drawing.Point(783, 332)
        Me.txtImporteIrpf.Name = "txtImporteIrpf"
        Me.txtImporteIrpf.Properties.AccessibleName = "Importe"
        Me.txtImporteIrpf.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteIrpf.Properties.Appearance.Options.UseFont = True
        Me.txtImporteIrpf.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteIrpf.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteIrpf.Properties.AutoHeight = False
        Me.txtImporteIrpf.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteIrpf.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteIrpf.Properties.NullText = "0"
        Me.txtImporteIrpf.Properties.ReadOnly = True
        Me.txtImporteIrpf.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteIrpf.TabIndex = 1236
        Me.txtImporteIrpf.Tag = "numImporteIrpf"
        '
        'txtPorGastosGestion
        '
        Me.txtPorGastosGestion.EditValue = ""
        Me.txtPorGastosGestion.Enabled = False
        Me.txtPorGastosGestion.Location = New System.Drawing.Point(339, 354)
        Me.txtPorGastosGestion.Name = "txtPorGastosGestion"
        Me.txtPorGastosGestion.Properties.AccessibleName = "Porcentaje"
        Me.txtPorGastosGestion.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPorGastosGestion.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPorGastosGestion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorGastosGestion.Properties.Appearance.Options.UseBackColor = True
        Me.txtPorGastosGestion.Properties.Appearance.Options.UseBorderColor = True
        Me.txtPorGastosGestion.Properties.Appearance.Options.UseFont = True
        Me.txtPorGastosGestion.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorGastosGestion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorGastosGestion.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPorGastosGestion.Properties.AppearanceDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPorGastosGestion.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtPorGastosGestion.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtPorGastosGestion.Properties.AppearanceDisabled.Options.UseBorderColor = True
        Me.txtPorGastosGestion.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtPorGastosGestion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorGastosGestion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorGastosGestion.Properties.NullText = "0"
        Me.txtPorGastosGestion.Size = New System.Drawing.Size(61, 24)
        Me.txtPorGastosGestion.TabIndex = 1234
        Me.txtPorGastosGestion.Visible = False
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl16.Appearance.Options.UseBorderColor = True
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseTextOptions = True
        Me.LabelControl16.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl16.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Location = New System.Drawing.Point(39, 183)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(54, 20)
        Me.LabelControl16.TabIndex = 1232
        Me.LabelControl16.Text = "PORTES"
        '
        'txtImporteDtoComer4
        '
        Me.txtImporteDtoComer4.EditValue = ""
        Me.txtImporteDtoComer4.Enabled = False
        Me.txtImporteDtoComer4.Location = New System.Drawing.Point(410, 157)
        Me.txtImporteDtoComer4.Name = "txtImporteDtoComer4"
        Me.txtImporteDtoComer4.Properties.AccessibleName = "Importe"
        Me.txtImporteDtoComer4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteDtoComer4.Properties.Appearance.Options.UseFont = True
        Me.txtImporteDtoComer4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteDtoComer4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteDtoComer4.Properties.AutoHeight = False
        Me.txtImporteDtoComer4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteDtoComer4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteDtoComer4.Properties.NullText = "0"
        Me.txtImporteDtoComer4.Properties.ReadOnly = True
        Me.txtImporteDtoComer4.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteDtoComer4.TabIndex = 1230
        '
        'txtImporteDtoComer3
        '
        Me.txtImporteDtoComer3.EditValue = ""
        Me.txtImporteDtoComer3.Enabled = False
        Me.txtImporteDtoComer3.Location = New System.Drawing.Point(410, 131)
        Me.txtImporteDtoComer3.Name = "txtImporteDtoComer3"
        Me.txtImporteDtoComer3.Properties.AccessibleName = "Importe"
        Me.txtImporteDtoComer3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteDtoComer3.Properties.Appearance.Options.UseFont = True
        Me.txtImporteDtoComer3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteDtoComer3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteDtoComer3.Properties.AutoHeight = False
        Me.txtImporteDtoComer3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteDtoComer3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteDtoComer3.Properties.NullText = "0"
        Me.txtImporteDtoComer3.Properties.ReadOnly = True
        Me.txtImporteDtoComer3.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteDtoComer3.TabIndex = 1227
        '
        'txtImporteDtoComer2
        '
        Me.txtImporteDtoComer2.EditValue = ""
        Me.txtImporteDtoComer2.Enabled = False
        Me.txtImporteDtoComer2.Location = New System.Drawing.Point(410, 105)
        Me.txtImporteDtoComer2.Name = "txtImporteDtoComer2"
        Me.txtImporteDtoComer2.Properties.AccessibleName = "Importe"
        Me.txtImporteDtoComer2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteDtoComer2.Properties.Appearance.Options.UseFont = True
        Me.txtImporteDtoComer2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteDtoComer2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteDtoComer2.Properties.AutoHeight = False
        Me.txtImporteDtoComer2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteDtoComer2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteDtoComer2.Properties.NullText = "0"
        Me.txtImporteDtoComer2.Properties.ReadOnly = True
        Me.txtImporteDtoComer2.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteDtoComer2.TabIndex = 1229
        '
        'txtImporteDtoComer1
        '
        Me.txtImporteDtoComer1.EditValue = ""
        Me.txtImporteDtoComer1.Enabled = False
        Me.txtImporteDtoComer1.Location = New System.Drawing.Point(409, 79)
        Me.txtImporteDtoComer1.Name = "txtImporteDtoComer1"
        Me.txtImporteDtoComer1.Properties.AccessibleName = "Importe"
        Me.txtImporteDtoComer1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteDtoComer1.Properties.Appearance.Options.UseFont = True
        Me.txtImporteDtoComer1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteDtoComer1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteDtoComer1.Properties.AutoHeight = False
        Me.txtImporteDtoComer1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteDtoComer1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteDtoComer1.Properties.Mask.BeepOnError = True
        Me.txtImporteDtoComer1.Properties.MaskSettings.Set("mask", "d")
        Me.txtImporteDtoComer1.Properties.NullText = "0"
        Me.txtImporteDtoComer1.Properties.ReadOnly = True
        Me.txtImporteDtoComer1.Properties.ValidateOnEnterKey = True
        Me.txtImporteDtoComer1.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteDtoComer1.TabIndex = 1228
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(406, 62)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(97, 15)
        Me.LabelControl14.TabIndex = 1226
        Me.LabelControl14.Text = "Imp. Dto. Comerc."
        '
        'lblDtoComercial
        '
        Me.lblDtoComercial.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblDtoComercial.Appearance.Options.UseFont = True
        Me.lblDtoComercial.Location = New System.Drawing.Point(586, 258)
        Me.lblDtoComercial.Name = "lblDtoComercial"
        Me.lblDtoComercial.Size = New System.Drawing.Size(116, 15)
        Me.lblDtoComercial.TabIndex = 1162
        Me.lblDtoComercial.Text = "Descuento Comercial:"
        '
        'txtPorDtoComer
        '
        Me.txtPorDtoComer.EditValue = ""
        Me.txtPorDtoComer.Enabled = False
        Me.txtPorDtoComer.Location = New System.Drawing.Point(716, 254)
        Me.txtPorDtoComer.Name = "txtPorDtoComer"
        Me.txtPorDtoComer.Properties.AccessibleName = "Porcentaje"
        Me.txtPorDtoComer.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorDtoComer.Properties.Appearance.Options.UseFont = True
        Me.txtPorDtoComer.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorDtoComer.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorDtoComer.Properties.AutoHeight = False
        Me.txtPorDtoComer.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorDtoComer.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorDtoComer.Properties.NullText = "0"
        Me.txtPorDtoComer.Properties.ReadOnly = True
        Me.txtPorDtoComer.Size = New System.Drawing.Size(61, 23)
        Me.txtPorDtoComer.TabIndex = 1161
        '
        'txtImpDtoComer
        '
        Me.txtImpDtoComer.EditValue = ""
        Me.txtImpDtoComer.Enabled = False
        Me.txtImpDtoComer.Location = New System.Drawing.Point(783, 254)
        Me.txtImpDtoComer.Name = "txtImpDtoComer"
        Me.txtImpDtoComer.Properties.AccessibleName = "Importe"
        Me.txtImpDtoComer.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImpDtoComer.Properties.Appearance.Options.UseFont = True
        Me.txtImpDtoComer.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpDtoComer.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpDtoComer.Properties.AutoHeight = False
        Me.txtImpDtoComer.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpDtoComer.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpDtoComer.Properties.NullText = "0"
        Me.txtImpDtoComer.Properties.ReadOnly = True
        Me.txtImpDtoComer.Size = New System.Drawing.Size(87, 23)
        Me.txtImpDtoComer.TabIndex = 1160
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.Location = New System.Drawing.Point(327, 361)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(81, 15)
        Me.LabelControl12.TabIndex = 1159
        Me.LabelControl12.Text = "Gastos Gestión:"
        Me.LabelControl12.Visible = False
        '
        'txtGastosGestion
        '
        Me.txtGastosGestion.EditValue = ""
        Me.txtGastosGestion.Enabled = False
        Me.txtGastosGestion.Location = New System.Drawing.Point(339, 358)
        Me.txtGastosGestion.Name = "txtGastosGestion"
        Me.txtGastosGestion.Properties.AccessibleName = "Importe"
        Me.txtGastosGestion.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtGastosGestion.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtGastosGestion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtGastosGestion.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtGastosGestion.Properties.Appearance.Options.UseBackColor = True
        Me.txtGastosGestion.Properties.Appearance.Options.UseBorderColor = True
        Me.txtGastosGestion.Properties.Appearance.Options.UseFont = True
        Me.txtGastosGestion.Properties.Appearance.Options.UseForeColor = True
        Me.txtGastosGestion.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGastosGestion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGastosGestion.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtGastosGestion.Properties.AppearanceDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtGastosGestion.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtGastosGestion.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtGastosGestion.Properties.AppearanceDisabled.Options.UseBorderColor = True
        Me.txtGastosGestion.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtGastosGestion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGastosGestion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtGastosGestion.Properties.NullText = "0"
        Me.txtGastosGestion.Size = New System.Drawing.Size(38, 24)
        Me.txtGastosGestion.TabIndex = 1158
        Me.txtGastosGestion.Visible = False
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(784, 376)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(85, 17)
        Me.LabelControl6.TabIndex = 473
        Me.LabelControl6.Text = "Importe Total"
        '
        'txtPorRecargoFin
        '
        Me.txtPorRecargoFin.EditValue = ""
        Me.txtPorRecargoFin.Location = New System.Drawing.Point(716, 280)
        Me.txtPorRecargoFin.Name = "txtPorRecargoFin"
        Me.txtPorRecargoFin.Properties.AccessibleName = "Porcentaje"
        Me.txtPorRecargoFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorRecargoFin.Properties.Appearance.Options.UseFont = True
        Me.txtPorRecargoFin.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorRecargoFin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorRecargoFin.Properties.AutoHeight = False
        Me.txtPorRecargoFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorRecargoFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorRecargoFin.Properties.NullText = "0"
        Me.txtPorRecargoFin.Size = New System.Drawing.Size(61, 23)
        Me.txtPorRecargoFin.TabIndex = 471
        Me.txtPorRecargoFin.Tag = "numPorRecFin"
        '
        'txtImpRecargoFin
        '
        Me.txtImpRecargoFin.EditValue = ""
        Me.txtImpRecargoFin.Enabled = False
        Me.txtImpRecargoFin.Location = New System.Drawing.Point(783, 280)
        Me.txtImpRecargoFin.Name = "txtImpRecargoFin"
        Me.txtImpRecargoFin.Properties.AccessibleName = "Importe"
        Me.txtImpRecargoFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImpRecargoFin.Properties.Appearance.Options.UseFont = True
        Me.txtImpRecargoFin.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpRecargoFin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpRecargoFin.Properties.AutoHeight = False
        Me.txtImpRecargoFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpRecargoFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpRecargoFin.Properties.NullText = "0"
        Me.txtImpRecargoFin.Properties.ReadOnly = True
        Me.txtImpRecargoFin.Size = New System.Drawing.Size(87, 23)
        Me.txtImpRecargoFin.TabIndex = 470
        Me.txtImpRecargoFin.Tag = "numImpRecFin"
        '
        'lblRetencion
        '
        Me.lblRetencion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblRetencion.Appearance.Options.UseFont = True
        Me.lblRetencion.Location = New System.Drawing.Point(643, 310)
        Me.lblRetencion.Name = "lblRetencion"
        Me.lblRetencion.Size = New System.Drawing.Size(56, 15)
        Me.lblRetencion.TabIndex = 469
        Me.lblRetencion.Text = "Retención:"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(110, 212)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(90, 15)
        Me.LabelControl11.TabIndex = 468
        Me.LabelControl11.Text = "Importes Totales:"
        '
        'txtPorRetencion
        '
        Me.txtPorRetencion.EditValue = ""
        Me.txtPorRetencion.Location = New System.Drawing.Point(716, 306)
        Me.txtPorRetencion.Name = "txtPorRetencion"
        Me.txtPorRetencion.Properties.AccessibleName = "Porcentaje"
        Me.txtPorRetencion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorRetencion.Properties.Appearance.Options.UseFont = True
        Me.txtPorRetencion.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorRetencion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorRetencion.Properties.AutoHeight = False
        Me.txtPorRetencion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorRetencion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorRetencion.Properties.NullText = "0"
        Me.txtPorRetencion.Size = New System.Drawing.Size(61, 23)
        Me.txtPorRetencion.TabIndex = 467
        Me.txtPorRetencion.Tag = "numPorRetencion"
        '
        'txtImpRetencion
        '
        Me.txtImpRetencion.EditValue = ""
        Me.txtImpRetencion.Enabled = False
        Me.txtImpRetencion.Location = New System.Drawing.Point(783, 306)
        Me.txtImpRetencion.Name = "txtImpRetencion"
        Me.txtImpRetencion.Properties.AccessibleName = "Importe"
        Me.txtImpRetencion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImpRetencion.Properties.Appearance.Options.UseFont = True
        Me.txtImpRetencion.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpRetencion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpRetencion.Properties.AutoHeight = False
        Me.txtImpRetencion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpRetencion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpRetencion.Properties.NullText = "0"
        Me.txtImpRetencion.Properties.ReadOnly = True
        Me.txtImpRetencion.Size = New System.Drawing.Size(87, 23)
        Me.txtImpRetencion.TabIndex = 466
        Me.txtImpRetencion.Tag = "numImpRectencion"
        '
        'lblRecargoFinan
        '
        Me.lblRecargoFinan.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblRecargoFinan.Appearance.Options.UseFont = True
        Me.lblRecargoFinan.Location = New System.Drawing.Point(596, 284)
        Me.lblRecargoFinan.Name = "lblRecargoFinan"
        Me.lblRecargoFinan.Size = New System.Drawing.Size(104, 15)
        Me.lblRecargoFinan.TabIndex = 465
        Me.lblRecargoFinan.Text = "Recargo Financiero:"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(164, 62)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(32, 15)
        Me.LabelControl7.TabIndex = 462
        Me.LabelControl7.Text = "% R.E."
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(210, 162)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(8, 15)
        Me.LabelControl5.TabIndex = 460
        Me.LabelControl5.Text = "="
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(210, 136)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(8, 15)
        Me.LabelControl4.TabIndex = 459
        Me.LabelControl4.Text = "="
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(210, 110)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(8, 15)
        Me.LabelControl3.TabIndex = 458
        Me.LabelControl3.Text = "="
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(106, 62)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(40, 15)
        Me.LabelControl2.TabIndex = 457
        Me.LabelControl2.Text = "% I.V.A."
        '
        'txtTotalImporte
        '
        Me.txtTotalImporte.EditValue = ""
        Me.txtTotalImporte.Enabled = False
        Me.txtTotalImporte.Location = New System.Drawing.Point(783, 209)
        Me.txtTotalImporte.Name = "txtTotalImporte"
        Me.txtTotalImporte.Properties.AccessibleName = "Importe"
        Me.txtTotalImporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTotalImporte.Properties.Appearance.Options.UseFont = True
        Me.txtTotalImporte.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalImporte.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalImporte.Properties.AutoHeight = False
        Me.txtTotalImporte.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalImporte.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalImporte.Properties.NullText = "0"
        Me.txtTotalImporte.Properties.ReadOnly = True
        Me.txtTotalImporte.Size = New System.Drawing.Size(87, 23)
        Me.txtTotalImporte.TabIndex = 455
        '
        'txtTotalRE
        '
        Me.txtTotalRE.EditValue = ""
        Me.txtTotalRE.Enabled = False
        Me.txtTotalRE.Location = New System.Drawing.Point(689, 209)
        Me.txtTotalRE.Name = "txtTotalRE"
        Me.txtTotalRE.Properties.AccessibleName = "Importe"
        Me.txtTotalRE.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTotalRE.Properties.Appearance.Options.UseFont = True
        Me.txtTotalRE.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalRE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalRE.Properties.AutoHeight = False
        Me.txtTotalRE.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalRE.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalRE.Properties.NullText = "0"
        Me.txtTotalRE.Properties.ReadOnly = True
        Me.txtTotalRE.Size = New System.Drawing.Size(87, 23)
        Me.txtTotalRE.TabIndex = 454
        '
        'txtTotalIVA
        '
        Me.txtTotalIVA.EditValue = ""
        Me.txtTotalIVA.Enabled = False
        Me.txtTotalIVA.Location = New System.Drawing.Point(595, 209)
        Me.txtTotalIVA.Name = "txtTotalIVA"
        Me.txtTotalIVA.Properties.AccessibleName = "Importe"
        Me.txtTotalIVA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTotalIVA.Properties.Appearance.Options.UseFont = True
        Me.txtTotalIVA.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalIVA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalIVA.Properties.AutoHeight = False
        Me.txtTotalIVA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalIVA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalIVA.Properties.NullText = "0"
        Me.txtTotalIVA.Properties.ReadOnly = True
        Me.txtTotalIVA.Size = New System.Drawing.Size(87, 23)
        Me.txtTotalIVA.TabIndex = 453
        '
        'txtTotalBI
        '
        Me.txtTotalBI.EditValue = ""
        Me.txtTotalBI.Enabled = False
        Me.txtTotalBI.Location = New System.Drawing.Point(502, 209)
        Me.txtTotalBI.Name = "txtTotalBI"
        Me.txtTotalBI.Properties.AccessibleName = "Importe"
        Me.txtTotalBI.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTotalBI.Properties.Appearance.Options.UseFont = True
        Me.txtTotalBI.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalBI.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalBI.Properties.AutoHeight = False
        Me.txtTotalBI.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalBI.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalBI.Properties.NullText = "0"
        Me.txtTotalBI.Properties.ReadOnly = True
        Me.txtTotalBI.Size = New System.Drawing.Size(87, 23)
        Me.txtTotalBI.TabIndex = 452
        '
        'txtTotalDto
        '
        Me.txtTotalDto.EditValue = ""
        Me.txtTotalDto.Enabled = False
        Me.txtTotalDto.Location = New System.Drawing.Point(317, 209)
        Me.txtTotalDto.Name = "txtTotalDto"
        Me.txtTotalDto.Properties.AccessibleName = "Importe"
        Me.txtTotalDto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTotalDto.Properties.Appearance.Options.UseFont = True
        Me.txtTotalDto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalDto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalDto.Properties.AutoHeight = False
        Me.txtTotalDto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalDto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalDto.Properties.NullText = "0"
        Me.txtTotalDto.Properties.ReadOnly = True
        Me.txtTotalDto.Size = New System.Drawing.Size(87, 23)
        Me.txtTotalDto.TabIndex = 451
        '
        'txtTotalBruto
        '
        Me.txtTotalBruto.EditValue = ""
        Me.txtTotalBruto.Enabled = False
        Me.txtTotalBruto.Location = New System.Drawing.Point(224, 209)
        Me.txtTotalBruto.Name = "txtTotalBruto"
        Me.txtTotalBruto.Properties.AccessibleName = "Importe"
        Me.txtTotalBruto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTotalBruto.Properties.Appearance.Options.UseFont = True
        Me.txtTotalBruto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalBruto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalBruto.Properties.AutoHeight = False
        Me.txtTotalBruto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalBruto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalBruto.Properties.NullText = "0"
        Me.txtTotalBruto.Properties.ReadOnly = True
        Me.txtTotalBruto.Size = New System.Drawing.Size(87, 23)
        Me.txtTotalBruto.TabIndex = 450
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.LineLocation = DevExpress.XtraEditors.LineLocation.Left
        Me.LabelControl17.Location = New System.Drawing.Point(33, 20)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(98, 17)
        Me.LabelControl17.TabIndex = 449
        Me.LabelControl17.Text = "RESUMEN I.V.A."
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.Location = New System.Drawing.Point(827, 62)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl39.TabIndex = 440
        Me.LabelControl39.Text = "Importe"
        '
        'txtImporteTotalPortes
        '
        Me.txtImporteTotalPortes.EditValue = ""
        Me.txtImporteTotalPortes.Enabled = False
        Me.txtImporteTotalPortes.Location = New System.Drawing.Point(783, 183)
        Me.txtImporteTotalPortes.Name = "txtImporteTotalPortes"
        Me.txtImporteTotalPortes.Properties.AccessibleName = "Importe"
        Me.txtImporteTotalPortes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteTotalPortes.Properties.Appearance.Options.UseFont = True
        Me.txtImporteTotalPortes.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteTotalPortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteTotalPortes.Properties.AutoHeight = False
        Me.txtImporteTotalPortes.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteTotalPortes.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteTotalPortes.Properties.NullText = "0"
        Me.txtImporteTotalPortes.Properties.ReadOnly = True
        Me.txtImporteTotalPortes.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteTotalPortes.TabIndex = 439
        '
        'txtImporteTotal4
        '
        Me.txtImporteTotal4.EditValue = ""
        Me.txtImporteTotal4.Enabled = False
        Me.txtImporteTotal4.Location = New System.Drawing.Point(783, 157)
        Me.txtImporteTotal4.Name = "txtImporteTotal4"
        Me.txtImporteTotal4.Properties.AccessibleName = "Importe"
        Me.txtImporteTotal4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteTotal4.Properties.Appearance.Options.UseFont = True
        Me.txtImporteTotal4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteTotal4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteTotal4.Properties.AutoHeight = False
        Me.txtImporteTotal4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteTotal4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteTotal4.Properties.NullText = "0"
        Me.txtImporteTotal4.Properties.ReadOnly = True
        Me.txtImporteTotal4.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteTotal4.TabIndex = 438
        '
        'txtImporteTotal3
        '
        Me.txtImporteTotal3.EditValue = ""
        Me.txtImporteTotal3.Enabled = False
        Me.txtImporteTotal3.Location = New System.Drawing.Point(783, 131)
        Me.txtImporteTotal3.Name = "txtImporteTotal3"
        Me.txtImporteTotal3.Properties.AccessibleName = "Importe"
        Me.txtImporteTotal3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteTotal3.Properties.Appearance.Options.UseFont = True
        Me.txtImporteTotal3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteTotal3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteTotal3.Properties.AutoHeight = False
        Me.txtImporteTotal3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteTotal3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteTotal3.Properties.NullText = "0"
        Me.txtImporteTotal3.Properties.ReadOnly = True
        Me.txtImporteTotal3.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteTotal3.TabIndex = 435
        '
        'txtImporteTotal2
        '
        Me.txtImporteTotal2.EditValue = ""
        Me.txtImporteTotal2.Enabled = False
        Me.txtImporteTotal2.Location = New System.Drawing.Point(783, 105)
        Me.txtImporteTotal2.Name = "txtImporteTotal2"
        Me.txtImporteTotal2.Properties.AccessibleName = "Importe"
        Me.txtImporteTotal2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteTotal2.Properties.Appearance.Options.UseFont = True
        Me.txtImporteTotal2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteTotal2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteTotal2.Properties.AutoHeight = False
        Me.txtImporteTotal2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteTotal2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteTotal2.Properties.NullText = "0"
        Me.txtImporteTotal2.Properties.ReadOnly = True
        Me.txtImporteTotal2.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteTotal2.TabIndex = 437
        '
        'txtImporteTotal1
        '
        Me.txtImporteTotal1.EditValue = ""
        Me.txtImporteTotal1.Enabled = False
        Me.txtImporteTotal1.Location = New System.Drawing.Point(783, 79)
        Me.txtImporteTotal1.Name = "txtImporteTotal1"
        Me.txtImporteTotal1.Properties.AccessibleName = "Importe"
        Me.txtImporteTotal1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteTotal1.Properties.Appearance.Options.UseFont = True
        Me.txtImporteTotal1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteTotal1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteTotal1.Properties.AutoHeight = False
        Me.txtImporteTotal1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteTotal1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteTotal1.Properties.Mask.BeepOnError = True
        Me.txtImporteTotal1.Properties.MaskSettings.Set("mask", "d")
        Me.txtImporteTotal1.Properties.NullText = "0"
        Me.txtImporteTotal1.Properties.ReadOnly = True
        Me.txtImporteTotal1.Properties.ValidateOnEnterKey = True
        Me.txtImporteTotal1.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteTotal1.TabIndex = 436
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl37.Appearance.Options.UseFont = True
        Me.LabelControl37.Location = New System.Drawing.Point(701, 62)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl37.TabIndex = 434
        Me.LabelControl37.Text = "Importe R.E."
        '
        'txtImporteRe4
        '
        Me.txtImporteRe4.EditValue = ""
        Me.txtImporteRe4.Enabled = False
        Me.txtImporteRe4.Location = New System.Drawing.Point(689, 157)
        Me.txtImporteRe4.Name = "txtImporteRe4"
        Me.txtImporteRe4.Properties.AccessibleName = "Importe"
        Me.txtImporteRe4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteRe4.Properties.Appearance.Options.UseFont = True
        Me.txtImporteRe4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteRe4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteRe4.Properties.AutoHeight = False
        Me.txtImporteRe4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteRe4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteRe4.Properties.NullText = "0"
        Me.txtImporteRe4.Properties.ReadOnly = True
        Me.txtImporteRe4.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteRe4.TabIndex = 433
        '
        'txtImporteRe3
        '
        Me.txtImporteRe3.EditValue = ""
        Me.txtImporteRe3.Enabled = False
        Me.txtImporteRe3.Location = New System.Drawing.Point(689, 131)
        Me.txtImporteRe3.Name = "txtImporteRe3"
        Me.txtImporteRe3.Properties.AccessibleName = "Importe"
        Me.txtImporteRe3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteRe3.Properties.Appearance.Options.UseFont = True
        Me.txtImporteRe3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteRe3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteRe3.Properties.AutoHeight = False
        Me.txtImporteRe3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteRe3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteRe3.Properties.NullText = "0"
        Me.txtImporteRe3.Properties.ReadOnly = True
        Me.txtImporteRe3.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteRe3.TabIndex = 430
        '
        'txtImporteRe2
        '
        Me.txtImporteRe2.EditValue = ""
        Me.txtImporteRe2.Enabled = False
        Me.txtImporteRe2.Location = New System.Drawing.Point(689, 105)
        Me.txtImporteRe2.Name = "txtImporteRe2"
        Me.txtImporteRe2.Properties.AccessibleName = "Importe"
        Me.txtImporteRe2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteRe2.Properties.Appearance.Options.UseFont = True
        Me.txtImporteRe2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteRe2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteRe2.Properties.AutoHeight = False
        Me.txtImporteRe2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteRe2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteRe2.Properties.NullText = "0"
        Me.txtImporteRe2.Properties.ReadOnly = True
        Me.txtImporteRe2.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteRe2.TabIndex = 432
        '
        'txtImporteRe1
        '
        Me.txtImporteRe1.EditValue = ""
        Me.txtImporteRe1.Enabled = False
        Me.txtImporteRe1.Location = New System.Drawing.Point(689, 79)
        Me.txtImporteRe1.Name = "txtImporteRe1"
        Me.txtImporteRe1.Properties.AccessibleName = "Importe"
        Me.txtImporteRe1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteRe1.Properties.Appearance.Options.UseFont = True
        Me.txtImporteRe1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteRe1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteRe1.Properties.AutoHeight = False
        Me.txtImporteRe1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteRe1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteRe1.Properties.Mask.BeepOnError = True
        Me.txtImporteRe1.Properties.MaskSettings.Set("mask", "d")
        Me.txtImporteRe1.Properties.NullText = "0"
        Me.txtImporteRe1.Properties.ReadOnly = True
        Me.txtImporteRe1.Properties.ValidateOnEnterKey = True
        Me.txtImporteRe1.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteRe1.TabIndex = 431
        '
        'txtPorRe4
        '
        Me.txtPorRe4.EditValue = ""
        Me.txtPorRe4.Enabled = False
        Me.txtPorRe4.Location = New System.Drawing.Point(159, 157)
        Me.txtPorRe4.Name = "txtPorRe4"
        Me.txtPorRe4.Properties.AccessibleName = "Porcentaje"
        Me.txtPorRe4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorRe4.Properties.Appearance.Options.UseFont = True
        Me.txtPorRe4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorRe4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorRe4.Properties.AutoHeight = False
        Me.txtPorRe4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorRe4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorRe4.Properties.NullText = "0"
        Me.txtPorRe4.Properties.ReadOnly = True
        Me.txtPorRe4.Size = New System.Drawing.Size(45, 23)
        Me.txtPorRe4.TabIndex = 429
        '
        'txtPorRe3
        '
        Me.txtPorRe3.EditValue = ""
        Me.txtPorRe3.Enabled = False
        Me.txtPorRe3.Location = New System.Drawing.Point(159, 131)
        Me.txtPorRe3.Name = "txtPorRe3"
        Me.txtPorRe3.Properties.AccessibleName = "Porcentaje"
        Me.txtPorRe3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorRe3.Properties.Appearance.Options.UseFont = True
        Me.txtPorRe3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorRe3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorRe3.Properties.AutoHeight = False
        Me.txtPorRe3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorRe3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorRe3.Properties.NullText = "0"
        Me.txtPorRe3.Properties.ReadOnly = True
        Me.txtPorRe3.Size = New System.Drawing.Size(45, 23)
        Me.txtPorRe3.TabIndex = 426
        '
        'txtPorRe2
        '
        Me.txtPorRe2.EditValue = ""
        Me.txtPorRe2.Enabled = False
        Me.txtPorRe2.Location = New System.Drawing.Point(159, 105)
        Me.txtPorRe2.Name = "txtPorRe2"
        Me.txtPorRe2.Properties.AccessibleName = "Porcentaje"
        Me.txtPorRe2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorRe2.Properties.Appearance.Options.UseFont = True
        Me.txtPorRe2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorRe2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorRe2.Properties.AutoHeight = False
        Me.txtPorRe2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorRe2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorRe2.Properties.NullText = "0"
        Me.txtPorRe2.Properties.ReadOnly = True
        Me.txtPorRe2.Size = New System.Drawing.Size(45, 23)
        Me.txtPorRe2.TabIndex = 428
        '
        'txtPorRe1
        '
        Me.txtPorRe1.EditValue = ""
        Me.txtPorRe1.Enabled = False
        Me.txtPorRe1.Location = New System.Drawing.Point(158, 79)
        Me.txtPorRe1.Name = "txtPorRe1"
        Me.txtPorRe1.Properties.AccessibleName = "Porcentaje"
        Me.txtPorRe1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorRe1.Properties.Appearance.Options.UseFont = True
        Me.txtPorRe1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorRe1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorRe1.Properties.AutoHeight = False
        Me.txtPorRe1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorRe1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorRe1.Properties.Mask.BeepOnError = True
        Me.txtPorRe1.Properties.MaskSettings.Set("mask", "d")
        Me.txtPorRe1.Properties.NullText = "0"
        Me.txtPorRe1.Properties.ReadOnly = True
        Me.txtPorRe1.Properties.ValidateOnEnterKey = True
        Me.txtPorRe1.Size = New System.Drawing.Size(45, 23)
        Me.txtPorRe1.TabIndex = 427
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl38.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.Appearance.Options.UseForeColor = True
        Me.LabelControl38.Location = New System.Drawing.Point(210, 84)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(8, 15)
        Me.LabelControl38.TabIndex = 425
        Me.LabelControl38.Text = "="
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.Location = New System.Drawing.Point(603, 62)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(72, 15)
        Me.LabelControl36.TabIndex = 424
        Me.LabelControl36.Text = "Importe I.V.A."
        '
        'txtImporteIvaPortes
        '
        Me.txtImporteIvaPortes.EditValue = ""
        Me.txtImporteIvaPortes.Enabled = False
        Me.txtImporteIvaPortes.Location = New System.Drawing.Point(595, 183)
        Me.txtImporteIvaPortes.Name = "txtImporteIvaPortes"
        Me.txtImporteIvaPortes.Properties.AccessibleName = "Importe"
        Me.txtImporteIvaPortes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteIvaPortes.Properties.Appearance.Options.UseFont = True
        Me.txtImporteIvaPortes.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteIvaPortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteIvaPortes.Properties.AutoHeight = False
        Me.txtImporteIvaPortes.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteIvaPortes.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteIvaPortes.Properties.NullText = "0"
        Me.txtImporteIvaPortes.Properties.ReadOnly = True
        Me.txtImporteIvaPortes.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteIvaPortes.TabIndex = 423
        '
        'txtImporteIva4
        '
        Me.txtImporteIva4.EditValue = ""
        Me.txtImporteIva4.Enabled = False
        Me.txtImporteIva4.Location = New System.Drawing.Point(595, 157)
        Me.txtImporteIva4.Name = "txtImporteIva4"
        Me.txtImporteIva4.Properties.AccessibleName = "Importe"
        Me.txtImporteIva4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteIva4.Properties.Appearance.Options.UseFont = True
        Me.txtImporteIva4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteIva4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteIva4.Properties.AutoHeight = False
        Me.txtImporteIva4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteIva4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteIva4.Properties.NullText = "0"
        Me.txtImporteIva4.Properties.ReadOnly = True
        Me.txtImporteIva4.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteIva4.TabIndex = 422
        '
        'txtImporteIva3
        '
        Me.txtImporteIva3.EditValue = ""
        Me.txtImporteIva3.Enabled = False
        Me.txtImporteIva3.Location = New System.Drawing.Point(595, 131)
        Me.txtImporteIva3.Name = "txtImporteIva3"
        Me.txtImporteIva3.Properties.AccessibleName = "Importe"
        Me.txtImporteIva3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteIva3.Properties.Appearance.Options.UseFont = True
        Me.txtImporteIva3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteIva3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteIva3.Properties.AutoHeight = False
        Me.txtImporteIva3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteIva3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteIva3.Properties.NullText = "0"
        Me.txtImporteIva3.Properties.ReadOnly = True
        Me.txtImporteIva3.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteIva3.TabIndex = 419
        '
        'txtImporteIva2
        '
        Me.txtImporteIva2.EditValue = ""
        Me.txtImporteIva2.Enabled = False
        Me.txtImporteIva2.Location = New System.Drawing.Point(595, 105)
        Me.txtImporteIva2.Name = "txtImporteIva2"
        Me.txtImporteIva2.Properties.AccessibleName = "Importe"
        Me.txtImporteIva2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteIva2.Properties.Appearance.Options.UseFont = True
        Me.txtImporteIva2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteIva2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteIva2.Properties.AutoHeight = False
        Me.txtImporteIva2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteIva2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteIva2.Properties.NullText = "0"
        Me.txtImporteIva2.Properties.ReadOnly = True
        Me.txtImporteIva2.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteIva2.TabIndex = 421
        '
        'txtImporteIva1
        '
        Me.txtImporteIva1.EditValue = ""
        Me.txtImporteIva1.Enabled = False
        Me.txtImporteIva1.Location = New System.Drawing.Point(595, 79)
        Me.txtImporteIva1.Name = "txtImporteIva1"
        Me.txtImporteIva1.Properties.AccessibleName = "Importe"
        Me.txtImporteIva1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteIva1.Properties.Appearance.Options.UseFont = True
        Me.txtImporteIva1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteIva1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteIva1.Properties.AutoHeight = False
        Me.txtImporteIva1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteIva1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteIva1.Properties.Mask.BeepOnError = True
        Me.txtImporteIva1.Properties.MaskSettings.Set("mask", "d")
        Me.txtImporteIva1.Properties.NullText = "0"
        Me.txtImporteIva1.Properties.ReadOnly = True
        Me.txtImporteIva1.Properties.ValidateOnEnterKey = True
        Me.txtImporteIva1.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteIva1.TabIndex = 420
        '
        'txtPorIvaPortes
        '
        Me.txtPorIvaPortes.EditValue = ""
        Me.txtPorIvaPortes.Enabled = False
        Me.txtPorIvaPortes.Location = New System.Drawing.Point(99, 183)
        Me.txtPorIvaPortes.Name = "txtPorIvaPortes"
        Me.txtPorIvaPortes.Properties.AccessibleName = "Importe"
        Me.txtPorIvaPortes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorIvaPortes.Properties.Appearance.Options.UseFont = True
        Me.txtPorIvaPortes.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorIvaPortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorIvaPortes.Properties.AutoHeight = False
        Me.txtPorIvaPortes.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorIvaPortes.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorIvaPortes.Properties.NullText = "0"
        Me.txtPorIvaPortes.Properties.ReadOnly = True
        Me.txtPorIvaPortes.Size = New System.Drawing.Size(54, 23)
        Me.txtPorIvaPortes.TabIndex = 418
        '
        'txtPorIva4
        '
        Me.txtPorIva4.EditValue = ""
        Me.txtPorIva4.Enabled = False
        Me.txtPorIva4.Location = New System.Drawing.Point(99, 157)
        Me.txtPorIva4.Name = "txtPorIva4"
        Me.txtPorIva4.Properties.AccessibleName = "Porcentaje"
        Me.txtPorIva4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorIva4.Properties.Appearance.Options.UseFont = True
        Me.txtPorIva4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorIva4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorIva4.Properties.AutoHeight = False
        Me.txtPorIva4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorIva4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorIva4.Properties.NullText = "0"
        Me.txtPorIva4.Properties.ReadOnly = True
        Me.txtPorIva4.Size = New System.Drawing.Size(54, 23)
        Me.txtPorIva4.TabIndex = 417
        '
        'txtPorIva3
        '
        Me.txtPorIva3.EditValue = ""
        Me.txtPorIva3.Enabled = False
        Me.txtPorIva3.Location = New System.Drawing.Point(99, 131)
        Me.txtPorIva3.Name = "txtPorIva3"
        Me.txtPorIva3.Properties.AccessibleName = "Porcentaje"
        Me.txtPorIva3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorIva3.Properties.Appearance.Options.UseFont = True
        Me.txtPorIva3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorIva3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorIva3.Properties.AutoHeight = False
        Me.txtPorIva3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorIva3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorIva3.Properties.NullText = "0"
        Me.txtPorIva3.Properties.ReadOnly = True
        Me.txtPorIva3.Size = New System.Drawing.Size(54, 23)
        Me.txtPorIva3.TabIndex = 414
        '
        'txtPorIva2
        '
        Me.txtPorIva2.EditValue = ""
        Me.txtPorIva2.Enabled = False
        Me.txtPorIva2.Location = New System.Drawing.Point(99, 105)
        Me.txtPorIva2.Name = "txtPorIva2"
        Me.txtPorIva2.Properties.AccessibleName = "Porcentaje"
        Me.txtPorIva2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorIva2.Properties.Appearance.Options.UseFont = True
        Me.txtPorIva2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorIva2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorIva2.Properties.AutoHeight = False
        Me.txtPorIva2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorIva2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorIva2.Properties.NullText = "0"
        Me.txtPorIva2.Properties.ReadOnly = True
        Me.txtPorIva2.Size = New System.Drawing.Size(54, 23)
        Me.txtPorIva2.TabIndex = 416
        '
        'txtPorIva1
        '
        Me.txtPorIva1.EditValue = ""
        Me.txtPorIva1.Enabled = False
        Me.txtPorIva1.Location = New System.Drawing.Point(99, 79)
        Me.txtPorIva1.Name = "txtPorIva1"
        Me.txtPorIva1.Properties.AccessibleName = "Porcentaje"
        Me.txtPorIva1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorIva1.Properties.Appearance.Options.UseFont = True
        Me.txtPorIva1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorIva1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorIva1.Properties.AutoHeight = False
        Me.txtPorIva1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorIva1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorIva1.Properties.Mask.BeepOnError = True
        Me.txtPorIva1.Properties.MaskSettings.Set("mask", "d")
        Me.txtPorIva1.Properties.NullText = "0"
        Me.txtPorIva1.Properties.ReadOnly = True
        Me.txtPorIva1.Properties.ValidateOnEnterKey = True
        Me.txtPorIva1.Size = New System.Drawing.Size(54, 23)
        Me.txtPorIva1.TabIndex = 415
        '
        'txtBaseImponiblePortes
        '
        Me.txtBaseImponiblePortes.EditValue = ""
        Me.txtBaseImponiblePortes.Enabled = False
        Me.txtBaseImponiblePortes.Location = New System.Drawing.Point(502, 183)
        Me.txtBaseImponiblePortes.Name = "txtBaseImponiblePortes"
        Me.txtBaseImponiblePortes.Properties.AccessibleName = "Importe"
        Me.txtBaseImponiblePortes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtBaseImponiblePortes.Properties.Appearance.Options.UseFont = True
        Me.txtBaseImponiblePortes.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBaseImponiblePortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBaseImponiblePortes.Properties.AutoHeight = False
        Me.txtBaseImponiblePortes.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBaseImponiblePortes.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBaseImponiblePortes.Properties.NullText = "0"
        Me.txtBaseImponiblePortes.Properties.ReadOnly = True
        Me.txtBaseImponiblePortes.Size = New System.Drawing.Size(87, 23)
        Me.txtBaseImponiblePortes.TabIndex = 413
        '
        'txtBaseImponible4
        '
        Me.txtBaseImponible4.EditValue = ""
        Me.txtBaseImponible4.Enabled = False
        Me.txtBaseImponible4.Location = New System.Drawing.Point(502, 157)
        Me.txtBaseImponible4.Name = "txtBaseImponible4"
        Me.txtBaseImponible4.Properties.AccessibleName = "Importe"
        Me.txtBaseImponible4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtBaseImponible4.Properties.Appearance.Options.UseFont = True
        Me.txtBaseImponible4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBaseImponible4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBaseImponible4.Properties.AutoHeight = False
        Me.txtBaseImponible4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBaseImponible4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBaseImponible4.Properties.NullText = "0"
        Me.txtBaseImponible4.Properties.ReadOnly = True
        Me.txtBaseImponible4.Size = New System.Drawing.Size(87, 23)
        Me.txtBaseImponible4.TabIndex = 412
        '
        'txtBaseImponible3
        '
        Me.txtBaseImponible3.EditValue = ""
        Me.txtBaseImponible3.Enabled = False
        Me.txtBaseImponible3.Location = New System.Drawing.Point(502, 131)
        Me.txtBaseImponible3.Name = "txtBaseImponible3"
        Me.txtBaseImponible3.Properties.AccessibleName = "Importe"
        Me.txtBaseImponible3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtBaseImponible3.Properties.Appearance.Options.UseFont = True
        Me.txtBaseImponible3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBaseImponible3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBaseImponible3.Properties.AutoHeight = False
        Me.txtBaseImponible3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBaseImponible3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBaseImponible3.Properties.NullText = "0"
        Me.txtBaseImponible3.Properties.ReadOnly = True
        Me.txtBaseImponible3.Size = New System.Drawing.Size(87, 23)
        Me.txtBaseImponible3.TabIndex = 409
        '
        'txtBaseImponible2
        '
        Me.txtBaseImponible2.EditValue = ""
        Me.txtBaseImponible2.Enabled = False
        Me.txtBaseImponible2.Location = New System.Drawing.Point(502, 105)
        Me.txtBaseImponible2.Name = "txtBaseImponible2"
        Me.txtBaseImponible2.Properties.AccessibleName = "Importe"
        Me.txtBaseImponible2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtBaseImponible2.Properties.Appearance.Options.UseFont = True
        Me.txtBaseImponible2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBaseImponible2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBaseImponible2.Properties.AutoHeight = False
        Me.txtBaseImponible2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBaseImponible2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBaseImponible2.Properties.NullText = "0"
        Me.txtBaseImponible2.Properties.ReadOnly = True
        Me.txtBaseImponible2.Size = New System.Drawing.Size(87, 23)
        Me.txtBaseImponible2.TabIndex = 411
        '
        'txtBaseImponible1
        '
        Me.txtBaseImponible1.EditValue = ""
        Me.txtBaseImponible1.Enabled = False
        Me.txtBaseImponible1.Location = New System.Drawing.Point(502, 79)
        Me.txtBaseImponible1.Name = "txtBaseImponible1"
        Me.txtBaseImponible1.Properties.AccessibleName = "Importe"
        Me.txtBaseImponible1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtBaseImponible1.Properties.Appearance.Options.UseFont = True
        Me.txtBaseImponible1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBaseImponible1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBaseImponible1.Properties.AutoHeight = False
        Me.txtBaseImponible1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBaseImponible1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBaseImponible1.Properties.Mask.BeepOnError = True
        Me.txtBaseImponible1.Properties.MaskSettings.Set("mask", "d")
        Me.txtBaseImponible1.Properties.NullText = "0"
        Me.txtBaseImponible1.Properties.ReadOnly = True
        Me.txtBaseImponible1.Properties.ValidateOnEnterKey = True
        Me.txtBaseImponible1.Size = New System.Drawing.Size(87, 23)
        Me.txtBaseImponible1.TabIndex = 410
        '
        'txtImporteDto4
        '
        Me.txtImporteDto4.EditValue = ""
        Me.txtImporteDto4.Enabled = False
        Me.txtImporteDto4.Location = New System.Drawing.Point(317, 157)
        Me.txtImporteDto4.Name = "txtImporteDto4"
        Me.txtImporteDto4.Properties.AccessibleName = "Importe"
        Me.txtImporteDto4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteDto4.Properties.Appearance.Options.UseFont = True
        Me.txtImporteDto4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteDto4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteDto4.Properties.AutoHeight = False
        Me.txtImporteDto4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteDto4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteDto4.Properties.NullText = "0"
        Me.txtImporteDto4.Properties.ReadOnly = True
        Me.txtImporteDto4.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteDto4.TabIndex = 408
        '
        'txtImporteDto3
        '
        Me.txtImporteDto3.EditValue = ""
        Me.txtImporteDto3.Enabled = False
        Me.txtImporteDto3.Location = New System.Drawing.Point(317, 131)
        Me.txtImporteDto3.Name = "txtImporteDto3"
        Me.txtImporteDto3.Properties.AccessibleName = "Importe"
        Me.txtImporteDto3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteDto3.Properties.Appearance.Options.UseFont = True
        Me.txtImporteDto3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteDto3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteDto3.Properties.AutoHeight = False
        Me.txtImporteDto3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteDto3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteDto3.Properties.NullText = "0"
        Me.txtImporteDto3.Properties.ReadOnly = True
        Me.txtImporteDto3.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteDto3.TabIndex = 405
        '
        'txtImporteDto2
        '
        Me.txtImporteDto2.EditValue = ""
        Me.txtImporteDto2.Enabled = False
        Me.txtImporteDto2.Location = New System.Drawing.Point(317, 105)
        Me.txtImporteDto2.Name = "txtImporteDto2"
        Me.txtImporteDto2.Properties.AccessibleName = "Importe"
        Me.txtImporteDto2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteDto2.Properties.Appearance.Options.UseFont = True
        Me.txtImporteDto2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteDto2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteDto2.Properties.AutoHeight = False
        Me.txtImporteDto2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteDto2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteDto2.Properties.NullText = "0"
        Me.txtImporteDto2.Properties.ReadOnly = True
        Me.txtImporteDto2.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteDto2.TabIndex = 407
        '
        'txtImporteDto1
        '
        Me.txtImporteDto1.EditValue = ""
        Me.txtImporteDto1.Enabled = False
        Me.txtImporteDto1.Location = New System.Drawing.Point(316, 79)
        Me.txtImporteDto1.Name = "txtImporteDto1"
        Me.txtImporteDto1.Properties.AccessibleName = "Importe"
        Me.txtImporteDto1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteDto1.Properties.Appearance.Options.UseFont = True
        Me.txtImporteDto1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteDto1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteDto1.Properties.AutoHeight = False
        Me.txtImporteDto1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteDto1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteDto1.Properties.Mask.BeepOnError = True
        Me.txtImporteDto1.Properties.MaskSettings.Set("mask", "d")
        Me.txtImporteDto1.Properties.NullText = "0"
        Me.txtImporteDto1.Properties.ReadOnly = True
        Me.txtImporteDto1.Properties.ValidateOnEnterKey = True
        Me.txtImporteDto1.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteDto1.TabIndex = 406
        '
        'txtImporteBruto4
        '
        Me.txtImporteBruto4.EditValue = ""
        Me.txtImporteBruto4.Enabled = False
        Me.txtImporteBruto4.Location = New System.Drawing.Point(224, 157)
        Me.txtImporteBruto4.Name = "txtImporteBruto4"
        Me.txtImporteBruto4.Properties.AccessibleName = "Importe"
        Me.txtImporteBruto4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteBruto4.Properties.Appearance.Options.UseFont = True
        Me.txtImporteBruto4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteBruto4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteBruto4.Properties.AutoHeight = False
        Me.txtImporteBruto4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteBruto4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteBruto4.Properties.NullText = "0"
        Me.txtImporteBruto4.Properties.ReadOnly = True
        Me.txtImporteBruto4.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteBruto4.TabIndex = 244
        '
        'txtImporteBruto3
        '
        Me.txtImporteBruto3.EditValue = ""
        Me.txtImporteBruto3.Enabled = False
        Me.txtImporteBruto3.Location = New System.Drawing.Point(224, 131)
        Me.txtImporteBruto3.Name = "txtImporteBruto3"
        Me.txtImporteBruto3.Properties.AccessibleName = "Importe"
        Me.txtImporteBruto3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteBruto3.Properties.Appearance.Options.UseFont = True
        Me.txtImporteBruto3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteBruto3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteBruto3.Properties.AutoHeight = False
        Me.txtImporteBruto3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteBruto3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteBruto3.Properties.NullText = "0"
        Me.txtImporteBruto3.Properties.ReadOnly = True
        Me.txtImporteBruto3.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteBruto3.TabIndex = 80
        '
        'txtImporteBruto2
        '
        Me.txtImporteBruto2.EditValue = ""
        Me.txtImporteBruto2.Enabled = False
        Me.txtImporteBruto2.Location = New System.Drawing.Point(224, 105)
        Me.txtImporteBruto2.Name = "txtImporteBruto2"
        Me.txtImporteBruto2.Properties.AccessibleName = "Importe"
        Me.txtImporteBruto2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteBruto2.Properties.Appearance.Options.UseFont = True
        Me.txtImporteBruto2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteBruto2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteBruto2.Properties.AutoHeight = False
        Me.txtImporteBruto2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteBruto2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteBruto2.Properties.NullText = "0"
        Me.txtImporteBruto2.Properties.ReadOnly = True
        Me.txtImporteBruto2.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteBruto2.TabIndex = 242
        '
        'txtImporteBruto1
        '
        Me.txtImporteBruto1.EditValue = ""
        Me.txtImporteBruto1.Enabled = False
        Me.txtImporteBruto1.Location = New System.Drawing.Point(223, 79)
        Me.txtImporteBruto1.Name = "txtImporteBruto1"
        Me.txtImporteBruto1.Properties.AccessibleName = "Importe"
        Me.txtImporteBruto1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteBruto1.Properties.Appearance.Options.UseFont = True
        Me.txtImporteBruto1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteBruto1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteBruto1.Properties.AutoHeight = False
        Me.txtImporteBruto1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteBruto1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteBruto1.Properties.Mask.BeepOnError = True
        Me.txtImporteBruto1.Properties.MaskSettings.Set("mask", "d")
        Me.txtImporteBruto1.Properties.NullText = "0"
        Me.txtImporteBruto1.Properties.ReadOnly = True
        Me.txtImporteBruto1.Properties.ValidateOnEnterKey = True
        Me.txtImporteBruto1.Size = New System.Drawing.Size(87, 23)
        Me.txtImporteBruto1.TabIndex = 241
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl44.Appearance.Options.UseFont = True
        Me.LabelControl44.Location = New System.Drawing.Point(505, 62)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(81, 15)
        Me.LabelControl44.TabIndex = 224
        Me.LabelControl44.Text = "Base Imponible"
        '
        'LabelControl51
        '
        Me.LabelControl51.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl51.Appearance.Options.UseFont = True
        Me.LabelControl51.Location = New System.Drawing.Point(317, 62)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(85, 15)
        Me.LabelControl51.TabIndex = 218
        Me.LabelControl51.Text = "Imp. Dto. Líneas"
        '
        'LabelControl53
        '
        Me.LabelControl53.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl53.Appearance.Options.UseFont = True
        Me.LabelControl53.Location = New System.Drawing.Point(230, 62)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl53.TabIndex = 217
        Me.LabelControl53.Text = "Importe Bruto"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl15.Appearance.Options.UseBorderColor = True
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseTextOptions = True
        Me.LabelControl15.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl15.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Location = New System.Drawing.Point(39, 79)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(54, 98)
        Me.LabelControl15.TabIndex = 1231
        Me.LabelControl15.Text = "TIPOS  DE  I.V.A."
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(764, 235)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(10, 15)
        Me.LabelControl1.TabIndex = 1239
        Me.LabelControl1.Text = "%"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(827, 235)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl20.TabIndex = 1240
        Me.LabelControl20.Text = "Importe"
        '
        'slueReferencias
        '
        Me.slueReferencias.EditValue = ""
        Me.slueReferencias.Location = New System.Drawing.Point(110, 293)
        Me.slueReferencias.Name = "slueReferencias"
        Me.slueReferencias.Properties.AdvancedModeOptions.Label = "Tipos de I.V.A. por Referencias:"
        Me.slueReferencias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueReferencias.Properties.Appearance.Options.UseFont = True
        Me.slueReferencias.Properties.AutoHeight = False
        Me.slueReferencias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueReferencias.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueReferencias.Properties.NullText = ""
        Me.slueReferencias.Properties.PopupView = Me.slueViewReferencias
        Me.slueReferencias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueReferencias.Size = New System.Drawing.Size(196, 36)
        Me.slueReferencias.TabIndex = 1745
        Me.slueReferencias.Tag = ""
        Me.slueReferencias.ToolTipTitle = "Código Tipo de I.V.A."
        '
        'slueViewReferencias
        '
        Me.slueViewReferencias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewReferencias.Name = "slueViewReferencias"
        Me.slueViewReferencias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewReferencias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewReferencias.OptionsView.ShowGroupPanel = False
        '
        'txtTotalDoc
        '
        Me.txtTotalDoc.EditValue = ""
        Me.txtTotalDoc.Enabled = False
        Me.txtTotalDoc.Location = New System.Drawing.Point(716, 399)
        Me.txtTotalDoc.Name = "txtTotalDoc"
        Me.txtTotalDoc.Properties.AccessibleName = "Importe"
        Me.txtTotalDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalDoc.Properties.Appearance.Options.UseFont = True
        Me.txtTotalDoc.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalDoc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalDoc.Properties.AutoHeight = False
        Me.txtTotalDoc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalDoc.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalDoc.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotalDoc.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtTotalDoc.Properties.MaskSettings.Set("mask", "c")
        Me.txtTotalDoc.Properties.NullText = "0"
        Me.txtTotalDoc.Properties.ReadOnly = True
        Me.txtTotalDoc.Properties.UseMaskAsDisplayFormat = True
        Me.txtTotalDoc.Size = New System.Drawing.Size(153, 36)
        Me.txtTotalDoc.TabIndex = 1746
        Me.txtTotalDoc.ToolTipTitle = "Importe Total"
        '
        'LabelControl9
        '
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl9.LineVisible = True
        Me.LabelControl9.Location = New System.Drawing.Point(0, 492)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(941, 6)
        Me.LabelControl9.TabIndex = 1792
        '
        'ctlResumenIva
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.slueReferencias)
        Me.Controls.Add(Me.LabelControl20)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.lblIRPF)
        Me.Controls.Add(Me.txtPorIrpf)
        Me.Controls.Add(Me.LabelControl17)
        Me.Controls.Add(Me.txtImporteIrpf)
        Me.Controls.Add(Me.txtPorGastosGestion)
        Me.Controls.Add(Me.LabelControl15)
        Me.Controls.Add(Me.LabelControl53)
        Me.Controls.Add(Me.LabelControl16)
        Me.Controls.Add(Me.LabelControl51)
        Me.Controls.Add(Me.txtImporteDtoComer4)
        Me.Controls.Add(Me.LabelControl44)
        Me.Controls.Add(Me.txtImporteDtoComer3)
        Me.Controls.Add(Me.txtImporteBruto1)
        Me.Controls.Add(Me.txtImporteDtoComer2)
        Me.Controls.Add(Me.txtImporteBruto2)
        Me.Controls.Add(Me.txtImporteDtoComer1)
        Me.Controls.Add(Me.txtImporteBruto3)
        Me.Controls.Add(Me.LabelControl14)
        Me.Controls.Add(Me.txtImporteBruto4)
        Me.Controls.Add(Me.txtImporteDto1)
        Me.Controls.Add(Me.lblDtoComercial)
        Me.Controls.Add(Me.txtImporteDto2)
        Me.Controls.Add(Me.txtPorDtoComer)
        Me.Controls.Add(Me.txtImporteDto3)
        Me.Controls.Add(Me.txtImpDtoComer)
        Me.Controls.Add(Me.txtImporteDto4)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.txtBaseImponible1)
        Me.Controls.Add(Me.txtGastosGestion)
        Me.Controls.Add(Me.txtBaseImponible2)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.txtBaseImponible3)
        Me.Controls.Add(Me.txtBaseImponible4)
        Me.Controls.Add(Me.txtPorRecargoFin)
        Me.Controls.Add(Me.txtBaseImponiblePortes)
        Me.Controls.Add(Me.txtImpRecargoFin)
        Me.Controls.Add(Me.txtPorIva1)
        Me.Controls.Add(Me.lblRetencion)
        Me.Controls.Add(Me.txtPorIva2)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.txtPorIva3)
        Me.Controls.Add(Me.txtPorRetencion)
        Me.Controls.Add(Me.txtPorIva4)
        Me.Controls.Add(Me.txtImpRetencion)
        Me.Controls.Add(Me.txtPorIvaPortes)
        Me.Controls.Add(Me.lblRecargoFinan)
        Me.Controls.Add(Me.txtImporteIva1)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.txtImporteIva2)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtImporteIva3)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtImporteIva4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtImporteIvaPortes)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl36)
        Me.Controls.Add(Me.txtTotalImporte)
        Me.Controls.Add(Me.LabelControl38)
        Me.Controls.Add(Me.txtTotalRE)
        Me.Controls.Add(Me.txtPorRe1)
        Me.Controls.Add(Me.txtTotalIVA)
        Me.Controls.Add(Me.txtPorRe2)
        Me.Controls.Add(Me.txtTotalBI)
        Me.Controls.Add(Me.txtPorRe3)
        Me.Controls.Add(Me.txtTotalDto)
        Me.Controls.Add(Me.txtPorRe4)
        Me.Controls.Add(Me.txtTotalBruto)
        Me.Controls.Add(Me.txtImporteRe1)
        Me.Controls.Add(Me.txtImporteRe2)
        Me.Controls.Add(Me.LabelControl39)
        Me.Controls.Add(Me.txtImporteRe3)
        Me.Controls.Add(Me.txtImporteTotalPortes)
        Me.Controls.Add(Me.txtImporteRe4)
        Me.Controls.Add(Me.txtImporteTotal4)
        Me.Controls.Add(Me.LabelControl37)
        Me.Controls.Add(Me.txtImporteTotal3)
        Me.Controls.Add(Me.txtImporteTotal1)
        Me.Controls.Add(Me.txtImporteTotal2)
        Me.Controls.Add(Me.txtTotalDoc)
        Me.Name = "ctlResumenIva"
        Me.Size = New System.Drawing.Size(941, 498)
        CType(Me.txtPorIrpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteIrpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorGastosGestion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteDtoComer4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteDtoComer3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteDtoComer2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteDtoComer1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorDtoComer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpDtoComer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGastosGestion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorRecargoFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpRecargoFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorRetencion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpRetencion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalImporte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalRE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalIVA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalBI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalDto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalBruto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteTotalPortes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteTotal4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteTotal3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteTotal2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteTotal1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteRe4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteRe3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteRe2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteRe1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorRe4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorRe3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorRe2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorRe1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteIvaPortes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteIva4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteIva3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteIva2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteIva1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorIvaPortes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorIva4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorIva3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorIva2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorIva1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaseImponiblePortes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaseImponible4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaseImponible3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaseImponible2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaseImponible1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteDto4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteDto3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteDto2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteDto1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteBruto4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteBruto3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteBruto2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteBruto1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueReferencias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewReferencias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
