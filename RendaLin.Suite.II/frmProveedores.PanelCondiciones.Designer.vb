Partial Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProveedores))
        Me.chkDtoFamilia.EnterMoveNextControl = True
        Me.chkDtoFamilia.Location = New System.Drawing.Point(187, 76)
        Me.chkDtoFamilia.Name = "chkDtoFamilia"
        Me.chkDtoFamilia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDtoFamilia.Properties.Appearance.Options.UseFont = True
        Me.chkDtoFamilia.Properties.AutoHeight = False
        Me.chkDtoFamilia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkDtoFamilia.Properties.Caption = "Familia"
        Me.chkDtoFamilia.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkDtoFamilia.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkDtoFamilia.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkDtoFamilia.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkDtoFamilia.Size = New System.Drawing.Size(68, 23)
        Me.chkDtoFamilia.TabIndex = 1849
        Me.chkDtoFamilia.Tag = "bolDtoFamilia"
        Me.chkDtoFamilia.ToolTipTitle = "Aplicar Descuento de Familia"
        '
        'LabelControl70
        '
        Me.LabelControl70.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl70.Appearance.Options.UseFont = True
        Me.LabelControl70.Location = New System.Drawing.Point(30, 51)
        Me.LabelControl70.Name = "LabelControl70"
        Me.LabelControl70.Size = New System.Drawing.Size(135, 15)
        Me.LabelControl70.TabIndex = 1854
        Me.LabelControl70.Text = "Descuento por Referencia"
        '
        'txtDtoComercial
        '
        Me.txtDtoComercial.EditValue = ""
        Me.txtDtoComercial.EnterMoveNextControl = True
        Me.txtDtoComercial.Location = New System.Drawing.Point(186, 47)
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
        Me.txtDtoComercial.TabIndex = 1848
        Me.txtDtoComercial.Tag = "numDtoComercial"
        Me.txtDtoComercial.ToolTipTitle = "Descuento Fijo por Referencia"
        '
        'chkDtoSubFamilia
        '
        Me.chkDtoSubFamilia.EnterMoveNextControl = True
        Me.chkDtoSubFamilia.Location = New System.Drawing.Point(266, 76)
        Me.chkDtoSubFamilia.Name = "chkDtoSubFamilia"
        Me.chkDtoSubFamilia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDtoSubFamilia.Properties.Appearance.Options.UseFont = True
        Me.chkDtoSubFamilia.Properties.AutoHeight = False
        Me.chkDtoSubFamilia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkDtoSubFamilia.Properties.Caption = "SubFamilia"
        Me.chkDtoSubFamilia.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkDtoSubFamilia.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkDtoSubFamilia.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkDtoSubFamilia.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkDtoSubFamilia.Size = New System.Drawing.Size(90, 23)
        Me.chkDtoSubFamilia.TabIndex = 1850
        Me.chkDtoSubFamilia.Tag = "bolDtoSubFamilia"
        Me.chkDtoSubFamilia.ToolTipTitle = "Aplicar Descuento de SubFamilia"
        '
        'chkConEspDes
        '
        Me.chkConEspDes.EnterMoveNextControl = True
        Me.chkConEspDes.Location = New System.Drawing.Point(266, 105)
        Me.chkConEspDes.Name = "chkConEspDes"
        Me.chkConEspDes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConEspDes.Properties.Appearance.Options.UseFont = True
        Me.chkConEspDes.Properties.AutoHeight = False
        Me.chkConEspDes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkConEspDes.Properties.Caption = "Descuento"
        Me.chkConEspDes.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkConEspDes.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkConEspDes.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkConEspDes.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkConEspDes.Size = New System.Drawing.Size(90, 23)
        Me.chkConEspDes.TabIndex = 1851
        Me.chkConEspDes.Tag = "bolConEspDes"
        Me.chkConEspDes.ToolTipTitle = "Condiciones Especiales (Descuento)"
        '
        'chkCondiEspPre
        '
        Me.chkCondiEspPre.Location = New System.Drawing.Point(187, 105)
        Me.chkCondiEspPre.Name = "chkCondiEspPre"
        Me.chkCondiEspPre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCondiEspPre.Properties.Appearance.Options.UseFont = True
        Me.chkCondiEspPre.Properties.AutoHeight = False
        Me.chkCondiEspPre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkCondiEspPre.Properties.Caption = "Precio"
        Me.chkCondiEspPre.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCondiEspPre.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCondiEspPre.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCondiEspPre.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCondiEspPre.Size = New System.Drawing.Size(68, 23)
        Me.chkCondiEspPre.TabIndex = 1852
        Me.chkCondiEspPre.Tag = "bolConEspPre"
        Me.chkCondiEspPre.ToolTipTitle = "Condiciones Especiales (Precio)"
        '
        'LabelControl27
        '
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl27.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LabelControl27.LineVisible = True
        Me.LabelControl27.Location = New System.Drawing.Point(380, 0)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(11, 218)
        Me.LabelControl27.TabIndex = 1864
        '
        'txtCtaIrpf
        '
        Me.txtCtaIrpf.EditValue = ""
        Me.txtCtaIrpf.Location = New System.Drawing.Point(559, 47)
        Me.txtCtaIrpf.Name = "txtCtaIrpf"
        Me.txtCtaIrpf.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaIrpf.Properties.Appearance.Options.UseFont = True
        Me.txtCtaIrpf.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIrpf.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIrpf.Properties.AutoHeight = False
        Me.txtCtaIrpf.Size = New System.Drawing.Size(81, 23)
        Me.txtCtaIrpf.TabIndex = 1846
        Me.txtCtaIrpf.Tag = "strCtaIrpf"
        '
        'chkEmpresa
        '
        Me.chkEmpresa.EnterMoveNextControl = True
        Me.chkEmpresa.Location = New System.Drawing.Point(1600, 159)
        Me.chkEmpresa.Name = "chkEmpresa"
        Me.chkEmpresa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkEmpresa.Properties.Caption = "Personal Empresa"
        Me.chkEmpresa.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkEmpresa.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkEmpresa.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkEmpresa.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkEmpresa.Size = New System.Drawing.Size(132, 20)
        Me.chkEmpresa.TabIndex = 1736
        Me.chkEmpresa.Tag = "bolPersonalEmp"
        Me.chkEmpresa.ToolTipTitle = "Personal Empresa"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl25.Location = New System.Drawing.Point(668, 138)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(29, 15)
        Me.LabelControl25.TabIndex = 1735
        Me.LabelControl25.Text = "Tarifa"
        '
        'txtTarifa
        '
        Me.txtTarifa.EditValue = ""
        Me.txtTarifa.Location = New System.Drawing.Point(761, 134)
        Me.txtTarifa.Name = "txtTarifa"
        Me.txtTarifa.Properties.AccessibleName = "Entero"
        Me.txtTarifa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa.Properties.AutoHeight = False
        Me.txtTarifa.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTarifa.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTarifa.Size = New System.Drawing.Size(62, 23)
        Me.txtTarifa.TabIndex = 1734
        Me.txtTarifa.Tag = "numTarifa"
        Me.txtTarifa.ToolTipTitle = "Tarifa de Ventas"
        '
        'chkAcreedor
        '
        Me.chkAcreedor.EnterMoveNextControl = True
        Me.chkAcreedor.Location = New System.Drawing.Point(1600, 132)
        Me.chkAcreedor.Name = "chkAcreedor"
        Me.chkAcreedor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkAcreedor.Properties.Caption = "Acreedor"
        Me.chkAcreedor.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAcreedor.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkAcreedor.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkAcreedor.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkAcreedor.Size = New System.Drawing.Size(132, 20)
        Me.chkAcreedor.TabIndex = 1730
        Me.chkAcreedor.Tag = "bolAcreedor"
        Me.chkAcreedor.ToolTipTitle = "Acreedor"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(415, 51)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(84, 15)
        Me.LabelControl1.TabIndex = 1729
        Me.LabelControl1.Text = "% I.R.P.F.  / C.C."
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl46.Appearance.Options.UseFont = True
        Me.LabelControl46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl46.Location = New System.Drawing.Point(888, 51)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl46.TabIndex = 1400
        Me.LabelControl46.Text = "Tipo I.V.A."
        '
        'cboMesNcobro
        '
        Me.cboMesNcobro.EditValue = ""
        Me.cboMesNcobro.EnterMoveNextControl = True
        Me.cboMesNcobro.Location = New System.Drawing.Point(761, 47)
        Me.cboMesNcobro.Name = "cboMesNcobro"
        Me.cboMesNcobro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMesNcobro.Properties.Appearance.Options.UseFont = True
        Me.cboMesNcobro.Properties.AutoHeight = False
        Me.cboMesNcobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboMesNcobro.Size = New System.Drawing.Size(98, 23)
        Me.cboMesNcobro.TabIndex = 66
        Me.cboMesNcobro.Tag = "strMesNcobro"
        Me.cboMesNcobro.ToolTipTitle = "Mes de no Pago"
        '
        'LabelControl61
        '
        Me.LabelControl61.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl61.Appearance.Options.UseFont = True
        Me.LabelControl61.Location = New System.Drawing.Point(888, 109)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl61.TabIndex = 508
        Me.LabelControl61.Text = "Cód. Cliente"
        '
        'txtImpMinPortePag
        '
        Me.txtImpMinPortePag.EditValue = ""
        Me.txtImpMinPortePag.EnterMoveNextControl = True
        Me.txtImpMinPortePag.Location = New System.Drawing.Point(508, 105)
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
        'txtDiasCobro2
        '
        Me.txtDiasCobro2.EditValue = ""
        Me.txtDiasCobro2.EnterMoveNextControl = True
        Me.txtDiasCobro2.Location = New System.Drawing.Point(821, 76)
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
        'chkSoloContado
        '
        Me.chkSoloContado.EnterMoveNextControl = True
        Me.chkSoloContado.Location = New System.Drawing.Point(1600, 103)
        Me.chkSoloContado.Name = "chkSoloContado"
        Me.chkSoloContado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkSoloContado.Properties.Caption = "Pago PreContado"
        Me.chkSoloContado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSoloContado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSoloContado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSoloContado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkSoloContado.Size = New System.Drawing.Size(132, 20)
        Me.chkSoloContado.TabIndex = 74
        Me.chkSoloContado.Tag = "bolSoloContado"
        Me.chkSoloContado.ToolTipTitle = "Contado"
        '
        'LabelControl59
        '
        Me.LabelControl59.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl59.Appearance.Options.UseFont = True
        Me.LabelControl59.Location = New System.Drawing.Point(415, 109)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(75, 15)
        Me.LabelControl59.TabIndex = 506
        Me.LabelControl59.Text = "Portes Gratis a"
        '
        'chkBloqueado
        '
        Me.chkBloqueado.EnterMoveNextControl = True
        Me.chkBloqueado.Location = New System.Drawing.Point(1600, 74)
        Me.chkBloqueado.Name = "chkBloqueado"
        Me.chkBloqueado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkBloqueado.Properties.Caption = "Bloqueado"
        Me.chkBloqueado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkBloqueado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkBloqueado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkBloqueado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkBloqueado.Size = New System.Drawing.Size(132, 20)
        Me.chkBloqueado.TabIndex = 73
        Me.chkBloqueado.Tag = "bolBloqueado"
        Me.chkBloqueado.ToolTipTitle = "Bloqueado"
        '
        'LabelControl58
        '
        Me.LabelControl58.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl58.Appearance.Options.UseFont = True
        Me.LabelControl58.Location = New System.Drawing.Point(668, 109)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(62, 15)
        Me.LabelControl58.TabIndex = 504
        Me.LabelControl58.Text = "Facturación"
        '
        'cboTipoFacturacion
        '
        Me.cboTipoFacturacion.EditValue = ""
        Me.cboTipoFacturacion.EnterMoveNextControl = True
        Me.cboTipoFacturacion.Location = New System.Drawing.Point(761, 105)
        Me.cboTipoFacturacion.Name = "cboTipoFacturacion"
        Me.cboTipoFacturacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTipoFacturacion.Properties.Appearance.Options.UseFont = True
        Me.cboTipoFacturacion.Properties.AutoHeight = False
        Me.cboTipoFacturacion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoFacturacion.Size = New System.Drawing.Size(98, 23)
        Me.cboTipoFacturacion.TabIndex = 69
        Me.cboTipoFacturacion.Tag = "strTipoFacturacion"
        Me.cboTipoFacturacion.ToolTipTitle = "Tipo de Facturación"
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.cmdAceptarMarca)
        Me.PanelControl6.Controls.Add(Me.grdMarcas)
        Me.PanelControl6.Controls.Add(Me.cmdMarcas)
        Me.PanelControl6.Controls.Add(Me.txtMarca)
        Me.PanelControl6.Controls.Add(Me.txtSector)
        Me.PanelControl6.Controls.Add(Me.LabelControl11)
        Me.PanelControl6.Location = New System.Drawing.Point(1280, 6)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(302, 207)
        Me.PanelControl6.TabIndex = 1719
        '
        'cmdAceptarMarca
        '
        Me.cmdAceptarMarca.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdAceptarMarca.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarMarca.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarMarca.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarMarca.Location = New System.Drawing.Point(272, 3)
        Me.cmdAceptarMarca.Name = "cmdAceptarMarca"
        Me.cmdAceptarMarca.Size = New System.Drawing.Size(25, 46)
        Me.cmdAceptarMarca.TabIndex = 1887
        '
        'grdMarcas
        '
        Me.grdMarcas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grdMarcas.Location = New System.Drawing.Point(2, 55)
        Me.grdMarcas.MainView = Me.grdMarcasView
        Me.grdMarcas.Name = "grdMarcas"
        Me.grdMarcas.Size = New System.Drawing.Size(298, 150)
        Me.grdMarcas.TabIndex = 1720
        Me.grdMarcas.UseEmbeddedNavigator = True
        Me.grdMarcas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdMarcasView})
        '
        'grdMarcasView
        '
        Me.grdMarcasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdMarcasBand})
        Me.grdMarcasView.GridControl = Me.grdMarcas
        Me.grdMarcasView.Name = "grdMarcasView"
        Me.grdMarcasView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.grdMarcasView.OptionsFind.FindDelay = 100
        Me.grdMarcasView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdMarcasView.OptionsView.ShowGroupPanel = False
        '
        'grdMarcasBand
        '
        Me.grdMarcasBand.Name = "grdMarcasBand"
        Me.grdMarcasBand.VisibleIndex = 0
        '
        'cmdMarcas
        '
        Me.cmdMarcas.Appearance.Options.UseFont = True
        Me.cmdMarcas.Appearance.Options.UseTextOptions = True
        Me.cmdMarcas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdMarcas.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdMarcas.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdMarcas.ImageOptions.SvgImage = CType(resources.GetObject("cmdMarcas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdMarcas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdMarcas.Location = New System.Drawing.Point(5, 3)
        Me.cmdMarcas.Name = "cmdMarcas"
        Me.cmdMarcas.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdMarcas.Size = New System.Drawing.Size(63, 23)
        Me.cmdMarcas.TabIndex = 1725
        Me.cmdMarcas.Text = "Marcas"
        '
        'txtMarca
        '
        Me.txtMarca.EditValue = ""
        Me.txtMarca.EnterMoveNextControl = True
        Me.txtMarca.Location = New System.Drawing.Point(74, 3)
        Me.txtMarca.Name = "txtMarca"
        Me.txtMarca.Properties.AutoHeight = False
        Me.txtMarca.Size = New System.Drawing.Size(193, 23)
        Me.txtMarca.TabIndex = 372
        Me.txtMarca.Tag = ""
        '
        'txtSector
        '
        Me.txtSector.EditValue = ""
        Me.txtSector.EnterMoveNextControl = True
        Me.txtSector.Location = New System.Drawing.Point(74, 27)
        Me.txtSector.Name = "txtSector"
        Me.txtSector.Properties.AutoHeight = False
        Me.txtSector.Size = New System.Drawing.Size(193, 23)
        Me.txtSector.TabIndex = 375
        Me.txtSector.Tag = ""
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl11.Location = New System.Drawing.Point(12, 32)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl11.TabIndex = 374
        Me.LabelControl11.Text = "Sector:"
        '
        'LabelControl56
        '
        Me.LabelControl56.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl56.Appearance.Options.UseFont = True
        Me.LabelControl56.Location = New System.Drawing.Point(668, 51)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(89, 15)
        Me.LabelControl56.TabIndex = 499
        Me.LabelControl56.Text = "Mes de NO Pago"
        '
        'chkInactivo
        '
        Me.chkInactivo.EnterMoveNextControl = True
        Me.chkInactivo.Location = New System.Drawing.Point(1600, 45)
        Me.chkInactivo.Name = "chkInactivo"
        Me.chkInactivo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkInactivo.Properties.Caption = "Inactivo"
        Me.chkInactivo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkInactivo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkInactivo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkInactivo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkInactivo.Size = New System.Drawing.Size(132, 20)
        Me.chkInactivo.TabIndex = 72
        Me.chkInactivo.Tag = "bolInactivo"
        Me.chkInactivo.ToolTipTitle = "Inactivo"
        '
        'chkMonoIva
        '
        Me.chkMonoIva.EnterMoveNextControl = True
        Me.chkMonoIva.Location = New System.Drawing.Point(971, 135)
        Me.chkMonoIva.Name = "chkMonoIva"
        Me.chkMonoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMonoIva.Properties.Appearance.Options.UseFont = True
        Me.chkMonoIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkMonoIva.Properties.Caption = "Utilizar este tipo de I.V.A. en Todos los Articulos"
        Me.chkMonoIva.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkMonoIva.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkMonoIva.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkMonoIva.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkMonoIva.Size = New System.Drawing.Size(283, 20)
        Me.chkMonoIva.TabIndex = 51
        Me.chkMonoIva.Tag = "bolMonoIva"
        Me.chkMonoIva.ToolTipTitle = "Utilizar el Tipo de I.V.A. del Cliente para todos los Documentos"
        '
        'LabelControl57
        '
        Me.LabelControl57.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl57.Appearance.Options.UseFont = True
        Me.LabelControl57.Location = New System.Drawing.Point(668, 80)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(68, 15)
        Me.LabelControl57.TabIndex = 502
        Me.LabelControl57.Text = "Días de Pago"
        '
        'txtDiasCobro1
        '
        Me.txtDiasCobro1.EditValue = ""
        Me.txtDiasCobro1.EnterMoveNextControl = True
        Me.txtDiasCobro1.Location = New System.Drawing.Point(761, 76)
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
        'cboRegiIva
        '
        Me.cboRegiIva.EditValue = ""
        Me.cboRegiIva.Location = New System.Drawing.Point(971, 76)
        Me.cboRegiIva.Name = "cboRegiIva"
        Me.cboRegiIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRegiIva.Properties.Appearance.Options.UseFont = True
        Me.cboRegiIva.Properties.AutoHeight = False
        Me.cboRegiIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRegiIva.Size = New System.Drawing.Size(98, 23)
        Me.cboRegiIva.TabIndex = 52
        Me.cboRegiIva.Tag = "strRegiIva"
        Me.cboRegiIva.ToolTipTitle = "Mes de no Pago"
        '
        'txtPorRecFin
        '
        Me.txtPorRecFin.EditValue = ""
        Me.txtPorRecFin.EnterMoveNextControl = True
        Me.txtPorRecFin.Location = New System.Drawing.Point(508, 76)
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
        Me.LabelControl67.Location = New System.Drawing.Point(415, 80)
        Me.LabelControl67.Name = "LabelControl67"
        Me.LabelControl67.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl67.TabIndex = 522
        Me.LabelControl67.Text = "Recargo Fin."
        '
        'txtRefProve
        '
        Me.txtRefProve.EditValue = ""
        Me.txtRefProve.EnterMoveNextControl = True
        Me.txtRefProve.Location = New System.Drawing.Point(971, 105)
        Me.txtRefProve.Name = "txtRefProve"
        Me.txtRefProve.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefProve.Properties.Appearance.Options.UseFont = True
        Me.txtRefProve.Properties.AutoHeight = False
        Me.txtRefProve.Size = New System.Drawing.Size(98, 23)
        Me.txtRefProve.TabIndex = 71
        Me.txtRefProve.Tag = "strCodCliente"
        Me.txtRefProve.ToolTipTitle = "Código de Proveedor"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl13.Location = New System.Drawing.Point(888, 80)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl13.TabIndex = 565
        Me.LabelControl13.Text = "Regimen"
        '
        'slueTipoIva
        '
        Me.slueTipoIva.EditValue = ""
        Me.slueTipoIva.EnterMoveNextControl = True
        Me.slueTipoIva.Location = New System.Drawing.Point(971, 47)
        Me.slueTipoIva.Name = "slueTipoIva"
        Me.slueTipoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTipoIva.Properties.Appearance.Options.UseFont = True
        Me.slueTipoIva.Properties.AutoHeight = False
        Me.slueTipoIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIva.Properties.NullText = ""
        Me.slueTipoIva.Properties.PopupView = Me.slueViewTipoIva
        Me.slueTipoIva.Size = New System.Drawing.Size(165, 23)
        Me.slueTipoIva.TabIndex = 50
        Me.slueTipoIva.Tag = "numTipoIva"
        Me.slueTipoIva.ToolTipTitle = "Código Tipo de I.V.A."
        '
        'slueViewTipoIva
        '
        Me.slueViewTipoIva.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoIva.Name = "slueViewTipoIva"
        Me.slueViewTipoIva.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoIva.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoIva.OptionsView.ShowGroupPanel = False
        '
        'PanelControl11
        '
        Me.PanelControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl11.Appearance.Options.UseBackColor = True
        Me.PanelControl11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl11.Controls.Add(Me.PanelControl1)
        Me.PanelControl11.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl11.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl11.Name = "PanelControl11"
        Me.PanelControl11.Size = New System.Drawing.Size(1752, 297)
        Me.PanelControl11.TabIndex = 1664
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.LabelControl34)
        Me.PanelControl1.Controls.Add(Me.LabelControl45)
        Me.PanelControl1.Controls.Add(Me.LabelControl36)
        Me.PanelControl1.Controls.Add(Me.cmdBancoCobro)
        Me.PanelControl1.Controls.Add(Me.LabelControl43)
        Me.PanelControl1.Controls.Add(Me.cmdBanco)
        Me.PanelControl1.Controls.Add(Me.cmdDomicilios)
        Me.PanelControl1.Controls.Add(Me.slueDomiEnvio)
        Me.PanelControl1.Controls.Add(Me.txtFax)
        Me.PanelControl1.Controls.Add(Me.txtTel)
        Me.PanelControl1.Controls.Add(Me.txtWeb)
        Me.PanelControl1.Controls.Add(Me.txtMovil)
        Me.PanelControl1.Controls.Add(Me.slueBancoCobro)
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Controls.Add(Me.LabelControl9)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.txtExtension)
        Me.PanelControl1.Controls.Add(Me.txtInfoDomicilio)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.LabelControl22)
        Me.PanelControl1.Controls.Add(Me.txtEmail)
        Me.PanelControl1.Controls.Add(Me.LabelControl19)
        Me.PanelControl1.Controls.Add(Me.txtPais)
        Me.PanelControl1.Controls.Add(Me.txtDomicilio)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.slueIdBanco)
        Me.PanelControl1.Controls.Add(Me.txtInfoBanco)
        Me.PanelControl1.Controls.Add(Me.txtCodPos)
        Me.PanelControl1.Controls.Add(Me.txtProvincia)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.txtPoblacion)
        Me.PanelControl1.Controls.Add(Me.picFoto)
        Me.PanelControl1.Controls.Add(Me.LabelControl72)
        Me.PanelControl1.Controls.Add(Me.LabelControl71)
        Me.PanelControl1.Controls.Add(Me.slueFormatoAlb)
        Me.PanelControl1.Controls.Add(Me.slueFormatoPre)
        Me.PanelControl1.Controls.Add(Me.slueFormatoFac)
        Me.PanelControl1.Controls.Add(Me.LabelControl42)
        Me.PanelControl1.Controls.Add(Me.LabelControl39)
        Me.PanelControl1.Controls.Add(Me.slueFormatoPed)
        Me.PanelControl1.Controls.Add(Me.slueSeriePre)
        Me.PanelControl1.Controls.Add(Me.LabelControl40)
        Me.PanelControl1.Controls.Add(Me.slueSerieFac)
        Me.PanelControl1.Controls.Add(Me.slueSeriePed)
        Me.PanelControl1.Controls.Add(Me.slueSerieAlb)
        Me.PanelControl1.Controls.Add(Me.LabelControl41)
        Me.PanelControl1.Controls.Add(Me.cmdEtiquetasTrasnporte)
        Me.PanelControl1.Controls.Add(Me.LabelControl49)
        Me.PanelControl1.Controls.Add(Me.LabelControl50)
        Me.PanelControl1.Controls.Add(Me.btnGrupo)
        Me.PanelControl1.Controls.Add(Me.btnRuta)
        Me.PanelControl1.Controls.Add(Me.btnZona)
        Me.PanelControl1.Controls.Add(Me.btnRepre)
        Me.PanelControl1.Controls.Add(Me.btnTransporte)
        Me.PanelControl1.Controls.Add(Me.btnFormaPago)
        Me.PanelControl1.Controls.Add(Me.slueFormaPago)
        Me.PanelControl1.Controls.Add(Me.slueRepresentante)
        Me.PanelControl1.Controls.Add(Me.slueGrupos)
        Me.PanelControl1.Controls.Add(Me.slueRuta)
        Me.PanelControl1.Controls.Add(Me.LabelControl51)
        Me.PanelControl1.Controls.Add(Me.LabelControl52)
        Me.PanelControl1.Controls.Add(Me.slueZona)
    End Sub

End Class
