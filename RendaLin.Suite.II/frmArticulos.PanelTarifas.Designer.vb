Partial Class frmArticulos
	Inherits DevExpress.XtraEditors.XtraForm

	'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
	'Se puede modificar usando el Diseñador de Windows Forms.  
	'No lo modifique con el editor de código.
	<System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        Dim QrCodeGenerator2 As DevExpress.XtraPrinting.BarCode.QRCodeGenerator = New DevExpress.XtraPrinting.BarCode.QRCodeGenerator()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl14.Location = New System.Drawing.Point(221, 91)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(73, 15)
        Me.LabelControl14.TabIndex = 1318
        Me.LabelControl14.Text = "Bultos / Pallet"
        Me.chkCoefUno.EnterMoveNextControl = True
        Me.chkCoefUno.Location = New System.Drawing.Point(17, 40)
        Me.chkCoefUno.Name = "chkCoefUno"
        Me.chkCoefUno.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCoefUno.Properties.Appearance.Options.UseFont = True
        Me.chkCoefUno.Properties.AutoHeight = False
        Me.chkCoefUno.Properties.Caption = "Coeficiente igual a Uno"
        Me.chkCoefUno.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCoefUno.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCoefUno.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCoefUno.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCoefUno.Size = New System.Drawing.Size(210, 23)
        Me.chkCoefUno.TabIndex = 47
        Me.chkCoefUno.Tag = "bolCoeficientePorUno"
        Me.chkCoefUno.ToolTipTitle = "Coeficiente igual a Uno"
        Me.txtBultosPalets.EditValue = ""
        Me.txtBultosPalets.EnterMoveNextControl = True
        Me.txtBultosPalets.Location = New System.Drawing.Point(308, 87)
        Me.txtBultosPalets.Name = "txtBultosPalets"
        Me.txtBultosPalets.Properties.AccessibleName = "Cantidad"
        Me.txtBultosPalets.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBultosPalets.Properties.Appearance.Options.UseFont = True
        Me.txtBultosPalets.Properties.AutoHeight = False
        Me.txtBultosPalets.Size = New System.Drawing.Size(64, 23)
        Me.txtBultosPalets.TabIndex = 42
        Me.txtBultosPalets.Tag = "numBultosPalets"
        Me.txtBultosPalets.ToolTipTitle = "Bultos / Pallet"
        Me.txtMarca.EditValue = ""
        Me.txtMarca.EnterMoveNextControl = True
        Me.txtMarca.Location = New System.Drawing.Point(82, 87)
        Me.txtMarca.Name = "txtMarca"
        Me.txtMarca.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarca.Properties.Appearance.Options.UseFont = True
        Me.txtMarca.Properties.AutoHeight = False
        Me.txtMarca.Size = New System.Drawing.Size(123, 23)
        Me.txtMarca.TabIndex = 55
        Me.txtMarca.Tag = "strMarca"
        Me.txtMarca.ToolTipTitle = "Marca"
        Me.chkNoAplicarCoef.EnterMoveNextControl = True
        Me.chkNoAplicarCoef.Location = New System.Drawing.Point(17, 10)
        Me.chkNoAplicarCoef.Name = "chkNoAplicarCoef"
        Me.chkNoAplicarCoef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoAplicarCoef.Properties.Appearance.Options.UseFont = True
        Me.chkNoAplicarCoef.Properties.AutoHeight = False
        Me.chkNoAplicarCoef.Properties.Caption = "No Aplicar Coeficientes (Coeficiente=Días)"
        Me.chkNoAplicarCoef.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkNoAplicarCoef.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkNoAplicarCoef.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkNoAplicarCoef.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkNoAplicarCoef.Size = New System.Drawing.Size(265, 23)
        Me.chkNoAplicarCoef.TabIndex = 46
        Me.chkNoAplicarCoef.Tag = "bolNoAplicarCoef"
        Me.chkNoAplicarCoef.ToolTipTitle = "No Aplicar Coeficientes de Alquiler"
        Me.chkGenerico.EnterMoveNextControl = True
        Me.chkGenerico.Location = New System.Drawing.Point(683, 40)
        Me.chkGenerico.Name = "chkGenerico"
        Me.chkGenerico.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGenerico.Properties.Appearance.Options.UseFont = True
        Me.chkGenerico.Properties.AutoHeight = False
        Me.chkGenerico.Properties.Caption = "Genérico"
        Me.chkGenerico.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkGenerico.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkGenerico.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkGenerico.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkGenerico.Size = New System.Drawing.Size(73, 23)
        Me.chkGenerico.TabIndex = 50
        Me.chkGenerico.Tag = "bolGenerico"
        Me.chkGenerico.ToolTipTitle = "Genérico"
        Me.LabelControl63.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl63.Appearance.Options.UseFont = True
        Me.LabelControl63.Appearance.Options.UseTextOptions = True
        Me.LabelControl63.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl63.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl63.Location = New System.Drawing.Point(571, 91)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(32, 15)
        Me.LabelControl63.TabIndex = 1326
        Me.LabelControl63.Text = "Vatios"
        Me.txtAltoVol.EditValue = ""
        Me.txtAltoVol.EnterMoveNextControl = True
        Me.txtAltoVol.Location = New System.Drawing.Point(308, 118)
        Me.txtAltoVol.Name = "txtAltoVol"
        Me.txtAltoVol.Properties.AccessibleName = "Cantidad"
        Me.txtAltoVol.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAltoVol.Properties.Appearance.Options.UseFont = True
        Me.txtAltoVol.Properties.AutoHeight = False
        Me.txtAltoVol.Properties.NullText = "0"
        Me.txtAltoVol.Properties.ValidateOnEnterKey = True
        Me.txtAltoVol.Size = New System.Drawing.Size(64, 23)
        Me.txtAltoVol.TabIndex = 38
        Me.txtAltoVol.Tag = "numAltura"
        Me.txtAltoVol.ToolTipTitle = "Alto"
        Me.txtPeso.EditValue = ""
        Me.txtPeso.EnterMoveNextControl = True
        Me.txtPeso.Location = New System.Drawing.Point(471, 87)
        Me.txtPeso.Name = "txtPeso"
        Me.txtPeso.Properties.AccessibleName = "Cantidad"
        Me.txtPeso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPeso.Properties.Appearance.Options.UseFont = True
        Me.txtPeso.Properties.AutoHeight = False
        Me.txtPeso.Size = New System.Drawing.Size(81, 23)
        Me.txtPeso.TabIndex = 44
        Me.txtPeso.Tag = "numPeso"
        Me.txtPeso.ToolTipTitle = "Peso"
        Me.chkInactivo.EnterMoveNextControl = True
        Me.chkInactivo.Location = New System.Drawing.Point(683, 10)
        Me.chkInactivo.Name = "chkInactivo"
        Me.chkInactivo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInactivo.Properties.Appearance.Options.UseFont = True
        Me.chkInactivo.Properties.AutoHeight = False
        Me.chkInactivo.Properties.Caption = "Inactivo"
        Me.chkInactivo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkInactivo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkInactivo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkInactivo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkInactivo.Size = New System.Drawing.Size(73, 23)
        Me.chkInactivo.TabIndex = 52
        Me.chkInactivo.Tag = "bolInactivo"
        Me.chkInactivo.ToolTipTitle = "Referencia Inactiva"
        Me.chkObsoleto.EnterMoveNextControl = True
        Me.chkObsoleto.Location = New System.Drawing.Point(514, 10)
        Me.chkObsoleto.Name = "chkObsoleto"
        Me.chkObsoleto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkObsoleto.Properties.Appearance.Options.UseFont = True
        Me.chkObsoleto.Properties.AutoHeight = False
        Me.chkObsoleto.Properties.Caption = "Obsoleto"
        Me.chkObsoleto.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkObsoleto.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkObsoleto.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkObsoleto.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkObsoleto.Size = New System.Drawing.Size(158, 23)
        Me.chkObsoleto.TabIndex = 51
        Me.chkObsoleto.Tag = "bolObsoleto"
        Me.chkObsoleto.ToolTipTitle = "Obsoleto (No se permite su compra)"
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Appearance.Options.UseTextOptions = True
        Me.LabelControl22.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl22.Location = New System.Drawing.Point(391, 91)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(58, 15)
        Me.LabelControl22.TabIndex = 1316
        Me.LabelControl22.Text = "Peso (Kgs.)"
        Me.chkSinDto.EnterMoveNextControl = True
        Me.chkSinDto.Location = New System.Drawing.Point(514, 40)
        Me.chkSinDto.Name = "chkSinDto"
        Me.chkSinDto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSinDto.Properties.Appearance.Options.UseFont = True
        Me.chkSinDto.Properties.AutoHeight = False
        Me.chkSinDto.Properties.Caption = "No Admite Descuentos"
        Me.chkSinDto.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSinDto.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSinDto.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSinDto.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkSinDto.Size = New System.Drawing.Size(158, 23)
        Me.chkSinDto.TabIndex = 49
        Me.chkSinDto.Tag = "bolSinDto"
        Me.chkSinDto.ToolTipTitle = "No Admite Descuentos"
        Me.txtVatios.EditValue = ""
        Me.txtVatios.EnterMoveNextControl = True
        Me.txtVatios.Location = New System.Drawing.Point(666, 87)
        Me.txtVatios.Name = "txtVatios"
        Me.txtVatios.Properties.AccessibleName = "Cantidad"
        Me.txtVatios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVatios.Properties.Appearance.Options.UseFont = True
        Me.txtVatios.Properties.AutoHeight = False
        Me.txtVatios.Size = New System.Drawing.Size(81, 23)
        Me.txtVatios.TabIndex = 45
        Me.txtVatios.Tag = "numVatios"
        Me.txtVatios.ToolTipTitle = "Kilos Rollo"
        Me.chkConfirCantLaser.EnterMoveNextControl = True
        Me.chkConfirCantLaser.Location = New System.Drawing.Point(1006, 40)
        Me.chkConfirCantLaser.Name = "chkConfirCantLaser"
        Me.chkConfirCantLaser.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConfirCantLaser.Properties.Appearance.Options.UseFont = True
        Me.chkConfirCantLaser.Properties.AutoHeight = False
        Me.chkConfirCantLaser.Properties.Caption = "Confirmar Cantidad Salida Material"
        Me.chkConfirCantLaser.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkConfirCantLaser.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkConfirCantLaser.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkConfirCantLaser.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkConfirCantLaser.Size = New System.Drawing.Size(222, 23)
        Me.chkConfirCantLaser.TabIndex = 53
        Me.chkConfirCantLaser.Tag = "bolConfirCantLaser"
        Me.chkConfirCantLaser.ToolTipTitle = "Confirmar Cantidad Salida Material"
        Me.bccQR.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bccQR.Appearance.ForeColor = System.Drawing.Color.Black
        Me.bccQR.Appearance.Options.UseFont = True
        Me.bccQR.Appearance.Options.UseForeColor = True
        Me.bccQR.AutoModule = True
        Me.bccQR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.bccQR.Location = New System.Drawing.Point(1288, 72)
        Me.bccQR.Name = "bccQR"
        Me.bccQR.Padding = New System.Windows.Forms.Padding(10, 2, 10, 0)
        Me.bccQR.ShowText = False
        Me.bccQR.Size = New System.Drawing.Size(80, 69)
        QrCodeGenerator2.CompactionMode = DevExpress.XtraPrinting.BarCode.QRCodeCompactionMode.Byte
        QrCodeGenerator2.Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.Version1
        Me.bccQR.Symbology = QrCodeGenerator2
        Me.bccQR.TabIndex = 1729
        Me.bccQR.Tag = "qrGoogleDrive"
        Me.bccQR.Visible = False
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl17.Location = New System.Drawing.Point(224, 122)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl17.TabIndex = 1304
        Me.LabelControl17.Text = "Alto (m³)"
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.Appearance.Options.UseTextOptions = True
        Me.LabelControl30.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl30.Location = New System.Drawing.Point(391, 122)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(61, 15)
        Me.LabelControl30.TabIndex = 1303
        Me.LabelControl30.Text = "Ancho (m³)"
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl46.Appearance.Options.UseFont = True
        Me.LabelControl46.Appearance.Options.UseTextOptions = True
        Me.LabelControl46.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl46.Location = New System.Drawing.Point(571, 122)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(76, 15)
        Me.LabelControl46.TabIndex = 1306
        Me.LabelControl46.Text = "Profundo (m³)"
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Appearance.Options.UseTextOptions = True
        Me.LabelControl28.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl28.Location = New System.Drawing.Point(766, 122)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(94, 15)
        Me.LabelControl28.TabIndex = 1307
        Me.LabelControl28.Text = "=    Volumen (m³)"
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.Controls.Add(Me.PanelControl8)
        Me.PanelControl5.Controls.Add(Me.LabelControl11)
        Me.PanelControl5.Controls.Add(Me.PanelControlTarifas)
        Me.PanelControl5.Controls.Add(Me.PanelControl4)
        Me.PanelControl5.Controls.Add(Me.LabelControl61)
        Me.PanelControl5.Controls.Add(Me.picImage)
        Me.PanelControl5.Controls.Add(Me.imgMini)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1781, 281)
        Me.PanelControl5.TabIndex = 1717
        Me.PanelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl8.Appearance.Options.UseBackColor = True
        Me.PanelControl8.Controls.Add(Me.CtlGraficoRef1)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl8.Location = New System.Drawing.Point(1286, 2)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(492, 277)
        Me.PanelControl8.TabIndex = 1656
        Me.CtlGraficoRef1.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.CtlGraficoRef1.Appearance.Options.UseBorderColor = True
        Me.CtlGraficoRef1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlGraficoRef1.Location = New System.Drawing.Point(2, 2)
        Me.CtlGraficoRef1.Name = "CtlGraficoRef1"
        Me.CtlGraficoRef1.Size = New System.Drawing.Size(488, 273)
        Me.CtlGraficoRef1.TabIndex = 1374
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl11.Location = New System.Drawing.Point(1778, 2)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(1, 277)
        Me.LabelControl11.TabIndex = 1656
        Me.PanelControlTarifas.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControlTarifas.Appearance.Options.UseBackColor = True
        Me.PanelControlTarifas.Controls.Add(Me.LabelControl27)
        Me.PanelControlTarifas.Controls.Add(Me.LabelControl68)
        Me.PanelControlTarifas.Controls.Add(Me.txtTarifa1Ult)
        Me.PanelControlTarifas.Controls.Add(Me.txtPVPUlt)
        Me.PanelControlTarifas.Controls.Add(Me.txtTarifa4Ult)
        Me.PanelControlTarifas.Controls.Add(Me.txtTarifa3Ult)
        Me.PanelControlTarifas.Controls.Add(Me.txtTarifa2Ult)
        Me.PanelControlTarifas.Controls.Add(Me.LabelControl66)
        Me.PanelControlTarifas.Controls.Add(Me.LabelControl7)
        Me.PanelControlTarifas.Controls.Add(Me.LabelControl12)
        Me.PanelControlTarifas.Controls.Add(Me.txtTarifa2)
        Me.PanelControlTarifas.Controls.Add(Me.lblT1)
        Me.PanelControlTarifas.Controls.Add(Me.txtMargenTarifa1)
        Me.PanelControlTarifas.Controls.Add(Me.txtCoste)
        Me.PanelControlTarifas.Controls.Add(Me.LabelControl40)
        Me.PanelControlTarifas.Controls.Add(Me.txtMargenPVP)
        Me.PanelControlTarifas.Controls.Add(Me.LabelControl32)
        Me.PanelControlTarifas.Controls.Add(Me.txtMargenTarifa4)
        Me.PanelControlTarifas.Controls.Add(Me.txtTarifa1)
        Me.PanelControlTarifas.Controls.Add(Me.txtPVP)
        Me.PanelControlTarifas.Controls.Add(Me.txtMargenTarifa3)
        Me.PanelControlTarifas.Controls.Add(Me.LabelControl29)
        Me.PanelControlTarifas.Controls.Add(Me.txtTarifa4)
        Me.PanelControlTarifas.Controls.Add(Me.txtDtoTarifaCoste)
        Me.PanelControlTarifas.Controls.Add(Me.txtTarifa3)
        Me.PanelControlTarifas.Controls.Add(Me.txtMargenTarifa2)
        Me.PanelControlTarifas.Controls.Add(Me.lblPrecio)
        Me.PanelControlTarifas.Controls.Add(Me.lblT0)
        Me.PanelControlTarifas.Controls.Add(Me.LabelControl56)
        Me.PanelControlTarifas.Controls.Add(Me.lblT4)
        Me.PanelControlTarifas.Controls.Add(Me.lblT2)
        Me.PanelControlTarifas.Controls.Add(Me.txtTarifaCoste)
        Me.PanelControlTarifas.Controls.Add(Me.lblT3)
        Me.PanelControlTarifas.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControlTarifas.Location = New System.Drawing.Point(825, 2)
        Me.PanelControlTarifas.Name = "PanelControlTarifas"
        Me.PanelControlTarifas.Size = New System.Drawing.Size(461, 277)
        Me.PanelControlTarifas.TabIndex = 1715
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Location = New System.Drawing.Point(9, 5)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl27.TabIndex = 1822
        Me.LabelControl27.Text = "TARIFAS"
        Me.LabelControl68.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl68.Appearance.Options.UseFont = True
        Me.LabelControl68.Location = New System.Drawing.Point(149, 111)
        Me.LabelControl68.Name = "LabelControl68"
        Me.LabelControl68.Size = New System.Drawing.Size(100, 15)
        Me.LabelControl68.TabIndex = 1821
        Me.LabelControl68.Text = "VENTA / ALQUILER"
        Me.txtTarifa1Ult.EditValue = ""
        Me.txtTarifa1Ult.Enabled = False
        Me.txtTarifa1Ult.EnterMoveNextControl = True
        Me.txtTarifa1Ult.Location = New System.Drawing.Point(319, 178)
        Me.txtTarifa1Ult.Name = "txtTarifa1Ult"
        Me.txtTarifa1Ult.Properties.AccessibleName = "Precio"
        Me.txtTarifa1Ult.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa1Ult.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa1Ult.Properties.AutoHeight = False
        Me.txtTarifa1Ult.Properties.NullText = "0"
        Me.txtTarifa1Ult.Properties.ReadOnly = True
        Me.txtTarifa1Ult.Size = New System.Drawing.Size(82, 23)
        Me.txtTarifa1Ult.TabIndex = 1816
        Me.txtTarifa1Ult.Tag = "numTarifa1Ultimo"
        Me.txtTarifa1Ult.ToolTipTitle = "% Beneficio Tarifa 1"
        Me.txtPVPUlt.EditValue = ""
        Me.txtPVPUlt.Enabled = False
        Me.txtPVPUlt.EnterMoveNextControl = True
        Me.txtPVPUlt.Location = New System.Drawing.Point(319, 154)
        Me.txtPVPUlt.Name = "txtPVPUlt"
        Me.txtPVPUlt.Properties.AccessibleName = "Precio"
        Me.txtPVPUlt.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPVPUlt.Properties.Appearance.Options.UseFont = True
        Me.txtPVPUlt.Properties.AutoHeight = False
        Me.txtPVPUlt.Properties.Mask.BeepOnError = True
        Me.txtPVPUlt.Properties.NullText = "0"
        Me.txtPVPUlt.Properties.ReadOnly = True
        Me.txtPVPUlt.Properties.ValidateOnEnterKey = True
        Me.txtPVPUlt.Size = New System.Drawing.Size(82, 23)
        Me.txtPVPUlt.TabIndex = 1815
        Me.txtPVPUlt.Tag = "numPVPUltimo"
        Me.txtPVPUlt.ToolTipTitle = "% Beneficio Tarifa 0"
        Me.txtTarifa4Ult.EditValue = ""
        Me.txtTarifa4Ult.Enabled = False
        Me.txtTarifa4Ult.EnterMoveNextControl = True
        Me.txtTarifa4Ult.Location = New System.Drawing.Point(319, 250)
        Me.txtTarifa4Ult.Name = "txtTarifa4Ult"
        Me.txtTarifa4Ult.Properties.AccessibleName = "Precio"
        Me.txtTarifa4Ult.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa4Ult.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa4Ult.Properties.AutoHeight = False
        Me.txtTarifa4Ult.Properties.NullText = "0"
        Me.txtTarifa4Ult.Properties.ReadOnly = True
        Me.txtTarifa4Ult.Size = New System.Drawing.Size(82, 23)
        Me.txtTarifa4Ult.TabIndex = 1819
        Me.txtTarifa4Ult.Tag = "numTarifa4Ultimo"
        Me.txtTarifa4Ult.ToolTipTitle = "% Beneficio Tarifa 4"
        Me.txtTarifa3Ult.EditValue = ""
        Me.txtTarifa3Ult.Enabled = False
        Me.txtTarifa3Ult.EnterMoveNextControl = True
        Me.txtTarifa3Ult.Location = New System.Drawing.Point(319, 226)
        Me.txtTarifa3Ult.Name = "txtTarifa3Ult"
        Me.txtTarifa3Ult.Properties.AccessibleName = "Precio"
        Me.txtTarifa3Ult.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa3Ult.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa3Ult.Properties.AutoHeight = False
        Me.txtTarifa3Ult.Properties.NullText = "0"
        Me.txtTarifa3Ult.Properties.ReadOnly = True
        Me.txtTarifa3Ult.Size = New System.Drawing.Size(82, 23)
        Me.txtTarifa3Ult.TabIndex = 1818
        Me.txtTarifa3Ult.Tag = "numTarifa3Ultimo"
        Me.txtTarifa3Ult.ToolTipTitle = "% Beneficio Tarifa 3"
        Me.txtTarifa2Ult.EditValue = ""
        Me.txtTarifa2Ult.Enabled = False
        Me.txtTarifa2Ult.EnterMoveNextControl = True
        Me.txtTarifa2Ult.Location = New System.Drawing.Point(319, 202)
        Me.txtTarifa2Ult.Name = "txtTarifa2Ult"
        Me.txtTarifa2Ult.Properties.AccessibleName = "Precio"
        Me.txtTarifa2Ult.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa2Ult.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa2Ult.Properties.AutoHeight = False
        Me.txtTarifa2Ult.Properties.NullText = "0"
        Me.txtTarifa2Ult.Properties.ReadOnly = True
        Me.txtTarifa2Ult.Size = New System.Drawing.Size(82, 23)
        Me.txtTarifa2Ult.TabIndex = 1817
        Me.txtTarifa2Ult.Tag = "numTarifa2Ultimo"
        Me.txtTarifa2Ult.ToolTipTitle = "% Beneficio Tarifa 2"
        Me.LabelControl66.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl66.Appearance.Options.UseFont = True
        Me.LabelControl66.Appearance.Options.UseTextOptions = True
		Me.LabelControl66.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl66.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl66.Location = New System.Drawing.Point(319, 134)
        Me.LabelControl66.Name = "LabelControl66"
        Me.LabelControl66.Size = New System.Drawing.Size(81, 16)
        Me.LabelControl66.TabIndex = 1820
        Me.LabelControl66.Text = "Último Precio"
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl7.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LabelControl7.LineVisible = True
        Me.LabelControl7.Location = New System.Drawing.Point(457, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(2, 273)
        Me.LabelControl7.TabIndex = 1814
		Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(149, 19)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(35, 15)
        Me.LabelControl12.TabIndex = 1715
        Me.LabelControl12.Text = "COSTE"
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.Controls.Add(Me.slueSubGrupoRef)
        Me.PanelControl4.Controls.Add(Me.LabelControl70)
        Me.PanelControl4.Controls.Add(Me.slueGrupoRef)
        Me.PanelControl4.Controls.Add(Me.LabelControl69)
        Me.PanelControl4.Controls.Add(Me.btnPartEstad)
        Me.PanelControl4.Controls.Add(Me.slueAlias)
        Me.PanelControl4.Controls.Add(Me.LabelControl54)
        Me.PanelControl4.Controls.Add(Me.LabelControl10)
        Me.PanelControl4.Controls.Add(Me.sluePartEstad)
        Me.PanelControl4.Controls.Add(Me.btnTipoIva)
        Me.PanelControl4.Controls.Add(Me.LabelControl64)
        Me.PanelControl4.Controls.Add(Me.LabelControl62)
        Me.PanelControl4.Controls.Add(Me.btnProveedor)
        Me.PanelControl4.Controls.Add(Me.btnAlias)
        Me.PanelControl4.Controls.Add(Me.LabelControl52)
        Me.PanelControl4.Controls.Add(Me.LabelControl53)
        Me.PanelControl4.Controls.Add(Me.btnTipoCli)
        Me.PanelControl4.Controls.Add(Me.btnSubGrupoRef)
        Me.PanelControl4.Controls.Add(Me.LabelControl50)
        Me.PanelControl4.Controls.Add(Me.LabelControl51)
        Me.PanelControl4.Controls.Add(Me.btnGrupoRef)
        Me.PanelControl4.Controls.Add(Me.btnSubFamilias)
        Me.PanelControl4.Controls.Add(Me.LabelControl45)
        Me.PanelControl4.Controls.Add(Me.LabelControl38)
        Me.PanelControl4.Controls.Add(Me.btnFamilias)
        Me.PanelControl4.Controls.Add(Me.slueSubFamilias)
        Me.PanelControl4.Controls.Add(Me.slueFamilias)
        Me.PanelControl4.Controls.Add(Me.cbrCtaVentas)
        Me.PanelControl4.Controls.Add(Me.cbrCtaCompras)
        Me.PanelControl4.Controls.Add(Me.slueTipoIva)
        Me.PanelControl4.Controls.Add(Me.LabelControl31)
        Me.PanelControl4.Controls.Add(Me.LabelControl34)
        Me.PanelControl4.Controls.Add(Me.LabelControl48)
        Me.PanelControl4.Controls.Add(Me.slueTipoCliente)
        Me.PanelControl4.Controls.Add(Me.slueProveedor)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl4.Location = New System.Drawing.Point(405, 2)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(420, 277)
        Me.PanelControl4.TabIndex = 1716
        Me.LabelControl70.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl70.Appearance.Options.UseFont = True
        Me.LabelControl70.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl70.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl70.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl70.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.LabelControl70.Location = New System.Drawing.Point(86, 111)
        Me.LabelControl70.Name = "LabelControl70"
        Me.LabelControl70.Size = New System.Drawing.Size(23, 23)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipTitleItem14.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Se Utiliza para Crear SubGrupos de Artículos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "en la Impresión de los Documentos de Facturación"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem14)
        Me.LabelControl70.SuperTip = SuperToolTip1
        Me.LabelControl70.TabIndex = 1816
        Me.LabelControl70.UseMnemonic = False
        Me.LabelControl69.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl69.Appearance.Options.UseFont = True
        Me.LabelControl69.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl69.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl69.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LabelControl69.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.LabelControl69.Location = New System.Drawing.Point(86, 87)
        Me.LabelControl69.Name = "LabelControl69"
        Me.LabelControl69.Size = New System.Drawing.Size(23, 23)
        ToolTipTitleItem2.Text = "Acción:"
        ToolTipTitleItem15.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem15.LeftIndent = 6
        ToolTipTitleItem15.Text = "Se Utiliza para Crear Grupos de Artículos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "en la Impresión de los Documentos de Facturación"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem15)
        Me.LabelControl69.SuperTip = SuperToolTip2
        Me.LabelControl69.TabIndex = 1815
        Me.LabelControl69.UseMnemonic = False
        Me.btnPartEstad.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPartEstad.Appearance.Options.UseFont = True
        Me.btnPartEstad.Appearance.Options.UseTextOptions = True
        Me.btnPartEstad.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnPartEstad.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnPartEstad.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnPartEstad.AppearanceHovered.ForeColor = System.Drawing.Color.LimeGreen
        Me.btnPartEstad.AppearanceHovered.Options.UseBackColor = True
        Me.btnPartEstad.AppearanceHovered.Options.UseForeColor = True
        Me.btnPartEstad.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.btnPartEstad.AppearancePressed.ForeColor = System.Drawing.Color.White
        Me.btnPartEstad.AppearancePressed.Options.UseBackColor = True
        Me.btnPartEstad.AppearancePressed.Options.UseForeColor = True
        Me.btnPartEstad.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnPartEstad.ImageOptions.SvgImage = CType(resources.GetObject("btnPartEstad.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPartEstad.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnPartEstad.Location = New System.Drawing.Point(2, 63)
        Me.btnPartEstad.Name = "btnPartEstad"
        Me.btnPartEstad.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnPartEstad.Size = New System.Drawing.Size(22, 23)
        Me.btnPartEstad.TabIndex = 1737
        Me.btnPartEstad.Visible = False
        Me.slueAlias.EditValue = ""
        Me.slueAlias.EnterMoveNextControl = True
        Me.slueAlias.Location = New System.Drawing.Point(107, 159)
        Me.slueAlias.Name = "slueAlias"
        Me.slueAlias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlias.Properties.Appearance.Options.UseFont = True
        Me.slueAlias.Properties.AutoHeight = False
        Me.slueAlias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueAlias.Properties.NullText = ""
        Me.slueAlias.Properties.PopupView = Me.slueViewAlias
        Me.slueAlias.Size = New System.Drawing.Size(302, 23)
        Me.slueAlias.TabIndex = 1814
End Sub
End Class
