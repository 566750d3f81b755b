Partial Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPresupuestosClientes))
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.cboEstadoContrato.Name = "cboEstadoContrato"
        Me.cboEstadoContrato.Properties.AdvancedModeOptions.Label = "Contrato:"
        Me.cboEstadoContrato.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboEstadoContrato.Properties.Appearance.Options.UseFont = True
        Me.cboEstadoContrato.Properties.AutoHeight = False
        Me.cboEstadoContrato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstadoContrato.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEstadoContrato.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboEstadoContrato.Properties.UseReadOnlyAppearance = False
        Me.cboEstadoContrato.Size = New System.Drawing.Size(156, 36)
        Me.cboEstadoContrato.TabIndex = 1799
        Me.cboEstadoContrato.Tag = "strEstadoContrato"
        Me.cboEstadoContrato.ToolTipTitle = "Estado del Contrato"
        '
        'cmdBuscarContrato
        '
        Me.cmdBuscarContrato.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdBuscarContrato.Appearance.Options.UseFont = True
        Me.cmdBuscarContrato.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdBuscarContrato.ImageOptions.SvgImage = CType(resources.GetObject("cmdBuscarContrato.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdBuscarContrato.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdBuscarContrato.Location = New System.Drawing.Point(14, 15)
        Me.cmdBuscarContrato.Name = "cmdBuscarContrato"
        Me.cmdBuscarContrato.Size = New System.Drawing.Size(25, 23)
        Me.cmdBuscarContrato.TabIndex = 1798
        Me.cmdBuscarContrato.Visible = False
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl43.Location = New System.Drawing.Point(45, 18)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(182, 17)
        Me.LabelControl43.TabIndex = 1763
        Me.LabelControl43.Text = "CONTRATO PERSONALIZADO"
        '
        'memGenerales
        '
        Me.memGenerales.EditValue = ""
        Me.memGenerales.Location = New System.Drawing.Point(831, 66)
        Me.memGenerales.Name = "memGenerales"
        Me.memGenerales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memGenerales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memGenerales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS GENERALES:"
        Me.memGenerales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memGenerales.Properties.Appearance.Options.UseFont = True
        Me.memGenerales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memGenerales.Size = New System.Drawing.Size(811, 462)
        Me.memGenerales.TabIndex = 1132
        Me.memGenerales.Tag = "memGenerales"
        '
        'memEspeciales
        '
        Me.memEspeciales.EditValue = ""
        Me.memEspeciales.Location = New System.Drawing.Point(15, 190)
        Me.memEspeciales.Name = "memEspeciales"
        Me.memEspeciales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memEspeciales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memEspeciales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS ESPECIALES:"
        Me.memEspeciales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memEspeciales.Properties.Appearance.Options.UseFont = True
        Me.memEspeciales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memEspeciales.Size = New System.Drawing.Size(811, 135)
        Me.memEspeciales.TabIndex = 1133
        Me.memEspeciales.Tag = "memEspeciales"
        '
        'memAdicionales
        '
        Me.memAdicionales.EditValue = ""
        Me.memAdicionales.Location = New System.Drawing.Point(16, 331)
        Me.memAdicionales.Name = "memAdicionales"
        Me.memAdicionales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memAdicionales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memAdicionales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS ADICIONALES:"
        Me.memAdicionales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memAdicionales.Properties.Appearance.Options.UseFont = True
        Me.memAdicionales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memAdicionales.Size = New System.Drawing.Size(811, 197)
        Me.memAdicionales.TabIndex = 1771
        Me.memAdicionales.Tag = "memAdicionales"
        '
        'memExtraordiarias
        '
        Me.memExtraordiarias.EditValue = ""
        Me.memExtraordiarias.Location = New System.Drawing.Point(14, 66)
        Me.memExtraordiarias.Name = "memExtraordiarias"
        Me.memExtraordiarias.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memExtraordiarias.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memExtraordiarias.Properties.AdvancedModeOptions.Label = "CONDICIONES EXTRAORDINARIAS:"
        Me.memExtraordiarias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memExtraordiarias.Properties.Appearance.Options.UseFont = True
        Me.memExtraordiarias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memExtraordiarias.Size = New System.Drawing.Size(811, 118)
        Me.memExtraordiarias.TabIndex = 1134
        Me.memExtraordiarias.Tag = "memExtraordiarias"
        '
        'NavigationPage13
        '
        Me.NavigationPage13.Caption = "NavigationPage13"
        Me.NavigationPage13.Name = "NavigationPage13"
        Me.NavigationPage13.Size = New System.Drawing.Size(1778, 462)
        '
        'NavigationPage20
        '
        Me.NavigationPage20.Caption = "NavigationPage20"
        Me.NavigationPage20.Name = "NavigationPage20"
        Me.NavigationPage20.Size = New System.Drawing.Size(1778, 462)
        '
        'NavigationPage21
        '
        Me.NavigationPage21.Caption = "NavigationPage21"
        Me.NavigationPage21.Controls.Add(Me.cboMesNcobro)
        Me.NavigationPage21.Controls.Add(Me.txtDiasCobro2)
        Me.NavigationPage21.Controls.Add(Me.txtDiasCobro1)
        Me.NavigationPage21.Controls.Add(Me.txtComiRepre)
        Me.NavigationPage21.Controls.Add(Me.chkPortesPagados)
        Me.NavigationPage21.Controls.Add(Me.txtTarifa)
        Me.NavigationPage21.Controls.Add(Me.PanelControl8)
        Me.NavigationPage21.Controls.Add(Me.chkCerrado)
        Me.NavigationPage21.Controls.Add(Me.cboOrdenCarga)
        Me.NavigationPage21.Controls.Add(Me.chkAlquiler)
        Me.NavigationPage21.Controls.Add(Me.txtNumeroDoc)
        Me.NavigationPage21.Controls.Add(Me.txtIdEvento)
        Me.NavigationPage21.Controls.Add(Me.lblOrdenCarga)
        Me.NavigationPage21.Controls.Add(Me.chkModificado)
        Me.NavigationPage21.Name = "NavigationPage21"
        Me.NavigationPage21.Size = New System.Drawing.Size(1778, 462)
        '
        'cboMesNcobro
        '
        Me.cboMesNcobro.EditValue = ""
        Me.cboMesNcobro.EnterMoveNextControl = True
        Me.cboMesNcobro.Location = New System.Drawing.Point(866, 276)
        Me.cboMesNcobro.Name = "cboMesNcobro"
        Me.cboMesNcobro.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.cboMesNcobro.Properties.Appearance.Options.UseBorderColor = True
        Me.cboMesNcobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboMesNcobro.Size = New System.Drawing.Size(106, 22)
        Me.cboMesNcobro.TabIndex = 1788
        Me.cboMesNcobro.Tag = ""
        Me.cboMesNcobro.ToolTipTitle = "Mes de no Pago"
        '
        'txtDiasCobro2
        '
        Me.txtDiasCobro2.EditValue = ""
        Me.txtDiasCobro2.EnterMoveNextControl = True
        Me.txtDiasCobro2.Location = New System.Drawing.Point(866, 248)
        Me.txtDiasCobro2.Name = "txtDiasCobro2"
        Me.txtDiasCobro2.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.txtDiasCobro2.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDiasCobro2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDiasCobro2.Size = New System.Drawing.Size(37, 22)
        Me.txtDiasCobro2.TabIndex = 1787
        Me.txtDiasCobro2.Tag = ""
        Me.txtDiasCobro2.ToolTipTitle = "Día 2 de Pago"
        '
        'txtDiasCobro1
        '
        Me.txtDiasCobro1.EditValue = ""
        Me.txtDiasCobro1.EnterMoveNextControl = True
        Me.txtDiasCobro1.Location = New System.Drawing.Point(866, 220)
        Me.txtDiasCobro1.Name = "txtDiasCobro1"
        Me.txtDiasCobro1.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.txtDiasCobro1.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDiasCobro1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDiasCobro1.Size = New System.Drawing.Size(37, 22)
        Me.txtDiasCobro1.TabIndex = 1786
        Me.txtDiasCobro1.Tag = ""
        Me.txtDiasCobro1.ToolTipTitle = "Día 1 de Pago"
        '
        'txtComiRepre
        '
        Me.txtComiRepre.EditValue = ""
        Me.txtComiRepre.EnterMoveNextControl = True
        Me.txtComiRepre.Location = New System.Drawing.Point(234, 338)
        Me.txtComiRepre.Name = "txtComiRepre"
        Me.txtComiRepre.Properties.AccessibleName = "Porcentaje"
        Me.txtComiRepre.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.txtComiRepre.Properties.Appearance.Options.UseBorderColor = True
        Me.txtComiRepre.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtComiRepre.Properties.NullText = "0"
        Me.txtComiRepre.Size = New System.Drawing.Size(40, 22)
        Me.txtComiRepre.TabIndex = 1782
        Me.txtComiRepre.Tag = "numComiRepre"
        Me.txtComiRepre.ToolTipTitle = "Porcentaje Comisión del Comercial"
        '
        'chkPortesPagados
        '
        Me.chkPortesPagados.EnterMoveNextControl = True
        Me.chkPortesPagados.Location = New System.Drawing.Point(400, 132)
        Me.chkPortesPagados.Name = "chkPortesPagados"
        Me.chkPortesPagados.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.chkPortesPagados.Properties.Appearance.Options.UseBackColor = True
        Me.chkPortesPagados.Properties.AutoWidth = True
        Me.chkPortesPagados.Properties.Caption = "Portes a Cargo del Cliente"
        Me.chkPortesPagados.Size = New System.Drawing.Size(157, 20)
        Me.chkPortesPagados.TabIndex = 1234
        Me.chkPortesPagados.Tag = "bolPortesPagados"
        Me.chkPortesPagados.ToolTipTitle = "Portes a Cargo del Cliente"
        '
        'txtTarifa
        '
        Me.txtTarifa.EditValue = ""
        Me.txtTarifa.Enabled = False
        Me.txtTarifa.EnterMoveNextControl = True
        Me.txtTarifa.Location = New System.Drawing.Point(234, 310)
        Me.txtTarifa.Name = "txtTarifa"
        Me.txtTarifa.Properties.AccessibleName = "Entero"
        Me.txtTarifa.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTarifa.Properties.ReadOnly = True
        Me.txtTarifa.Size = New System.Drawing.Size(37, 22)
        Me.txtTarifa.TabIndex = 1399
        Me.txtTarifa.Tag = "numTarifa"
        Me.txtTarifa.ToolTipTitle = "Tarifa de Ventas"
        Me.txtTarifa.Visible = False
        '
        'PanelControl8
        '
        Me.PanelControl8.Controls.Add(Me.lblPesoRef)
        Me.PanelControl8.Controls.Add(Me.lblUniCaja)
        Me.PanelControl8.Controls.Add(Me.lblMinimoVenta)
        Me.PanelControl8.Controls.Add(Me.lblMinimoCompra)
        Me.PanelControl8.Controls.Add(Me.lblUndMedi)
        Me.PanelControl8.Location = New System.Drawing.Point(214, 25)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(150, 79)
        Me.PanelControl8.TabIndex = 1715
        '
        'lblPesoRef
        '
        Me.lblPesoRef.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblPesoRef.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.lblPesoRef.Appearance.Options.UseFont = True
        Me.lblPesoRef.Appearance.Options.UseForeColor = True
        Me.lblPesoRef.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblPesoRef.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPesoRef.Location = New System.Drawing.Point(2, 62)
        Me.lblPesoRef.Name = "lblPesoRef"
        Me.lblPesoRef.Size = New System.Drawing.Size(0, 15)
        Me.lblPesoRef.TabIndex = 1639
        '
        'lblUniCaja
        '
        Me.lblUniCaja.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblUniCaja.Appearance.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.lblUniCaja.Appearance.Options.UseFont = True
        Me.lblUniCaja.Appearance.Options.UseForeColor = True
        Me.lblUniCaja.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblUniCaja.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblUniCaja.Location = New System.Drawing.Point(2, 47)
        Me.lblUniCaja.Name = "lblUniCaja"
        Me.lblUniCaja.Size = New System.Drawing.Size(0, 15)
        Me.lblUniCaja.TabIndex = 1635
        '
        'lblMinimoVenta
        '
        Me.lblMinimoVenta.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblMinimoVenta.Appearance.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.lblMinimoVenta.Appearance.Options.UseFont = True
        Me.lblMinimoVenta.Appearance.Options.UseForeColor = True
        Me.lblMinimoVenta.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblMinimoVenta.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMinimoVenta.Location = New System.Drawing.Point(2, 32)
        Me.lblMinimoVenta.Name = "lblMinimoVenta"
        Me.lblMinimoVenta.Size = New System.Drawing.Size(0, 15)
        Me.lblMinimoVenta.TabIndex = 1627
        '
        'lblMinimoCompra
        '
        Me.lblMinimoCompra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblMinimoCompra.Appearance.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.lblMinimoCompra.Appearance.Options.UseFont = True
        Me.lblMinimoCompra.Appearance.Options.UseForeColor = True
        Me.lblMinimoCompra.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblMinimoCompra.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMinimoCompra.Location = New System.Drawing.Point(2, 17)
        Me.lblMinimoCompra.Name = "lblMinimoCompra"
        Me.lblMinimoCompra.Size = New System.Drawing.Size(0, 15)
        Me.lblMinimoCompra.TabIndex = 1626
        '
        'lblUndMedi
        '
        Me.lblUndMedi.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblUndMedi.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.lblUndMedi.Appearance.Options.UseFont = True
        Me.lblUndMedi.Appearance.Options.UseForeColor = True
        Me.lblUndMedi.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblUndMedi.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblUndMedi.Location = New System.Drawing.Point(2, 2)
        Me.lblUndMedi.Name = "lblUndMedi"
        Me.lblUndMedi.Size = New System.Drawing.Size(0, 15)
        Me.lblUndMedi.TabIndex = 1640
        '
        'chkCerrado
        '
        Me.chkCerrado.Enabled = False
        Me.chkCerrado.Location = New System.Drawing.Point(227, 206)
        Me.chkCerrado.Name = "chkCerrado"
        Me.chkCerrado.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.chkCerrado.Properties.Appearance.Options.UseBackColor = True
        Me.chkCerrado.Properties.Appearance.Options.UseFont = True
        Me.chkCerrado.Properties.AutoWidth = True
        Me.chkCerrado.Properties.Caption = "Cerrado"
        Me.chkCerrado.Properties.ReadOnly = True
        Me.chkCerrado.Size = New System.Drawing.Size(65, 20)
        Me.chkCerrado.TabIndex = 1398
        Me.chkCerrado.Tag = "bolFacturado"
        Me.chkCerrado.Visible = False
        '
        'cboOrdenCarga
        '
        Me.cboOrdenCarga.EditValue = ""
        Me.cboOrdenCarga.Location = New System.Drawing.Point(448, 206)
        Me.cboOrdenCarga.Name = "cboOrdenCarga"
        Me.cboOrdenCarga.Properties.AutoHeight = False
        Me.cboOrdenCarga.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOrdenCarga.Properties.UseReadOnlyAppearance = False
        Me.cboOrdenCarga.Size = New System.Drawing.Size(114, 23)
        Me.cboOrdenCarga.TabIndex = 1781
        Me.cboOrdenCarga.Tag = "strOrdenCarga"
        Me.cboOrdenCarga.ToolTipTitle = "Orden de Carga"
        '
        'chkAlquiler
        '
        Me.chkAlquiler.Enabled = False
        Me.chkAlquiler.Location = New System.Drawing.Point(226, 180)
        Me.chkAlquiler.Name = "chkAlquiler"
        Me.chkAlquiler.Properties.Appearance.Options.UseFont = True
        Me.chkAlquiler.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAlquiler.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkAlquiler.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkAlquiler.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkAlquiler.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkAlquiler.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkAlquiler.Properties.AutoWidth = True
        Me.chkAlquiler.Properties.Caption = "ALQUILER"
        Me.chkAlquiler.Properties.ReadOnly = True
        Me.chkAlquiler.Size = New System.Drawing.Size(73, 20)
        Me.chkAlquiler.TabIndex = 1135
        Me.chkAlquiler.Tag = "bolAlquiler"
        Me.chkAlquiler.Visible = False
        '
        'txtNumeroDoc
        '
        Me.txtNumeroDoc.EditValue = ""
        Me.txtNumeroDoc.EnterMoveNextControl = True
        Me.txtNumeroDoc.Location = New System.Drawing.Point(231, 284)
        Me.txtNumeroDoc.Name = "txtNumeroDoc"
        Me.txtNumeroDoc.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtNumeroDoc.Properties.Appearance.Options.UseBorderColor = True
        Me.txtNumeroDoc.Size = New System.Drawing.Size(40, 22)
        Me.txtNumeroDoc.TabIndex = 1176
        Me.txtNumeroDoc.Tag = "strNumPresupuesto"
        Me.txtNumeroDoc.Visible = False
        '
        'txtIdEvento
        '
        Me.txtIdEvento.EditValue = ""
        Me.txtIdEvento.Enabled = False
        Me.txtIdEvento.EnterMoveNextControl = True
        Me.txtIdEvento.Location = New System.Drawing.Point(229, 258)
        Me.txtIdEvento.Name = "txtIdEvento"
        Me.txtIdEvento.Properties.AccessibleName = "Entero"
        Me.txtIdEvento.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtIdEvento.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtIdEvento.Properties.Appearance.Options.UseBackColor = True
        Me.txtIdEvento.Properties.Appearance.Options.UseBorderColor = True
        Me.txtIdEvento.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIdEvento.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIdEvento.Properties.ReadOnly = True
        Me.txtIdEvento.Size = New System.Drawing.Size(42, 22)
        Me.txtIdEvento.TabIndex = 1395
        Me.txtIdEvento.Tag = "numIdEvento"
        Me.txtIdEvento.ToolTipTitle = "Código"
        Me.txtIdEvento.Visible = False
        '
        'lblOrdenCarga
        '
        Me.lblOrdenCarga.Appearance.Options.UseFont = True
        Me.lblOrdenCarga.Location = New System.Drawing.Point(371, 211)
        Me.lblOrdenCarga.Name = "lblOrdenCarga"
        Me.lblOrdenCarga.Size = New System.Drawing.Size(66, 13)
        Me.lblOrdenCarga.TabIndex = 1780
        Me.lblOrdenCarga.Text = "Orden Carga"
        '
        'chkModificado
        '
        Me.chkModificado.Enabled = False
        Me.chkModificado.Location = New System.Drawing.Point(456, 70)
        Me.chkModificado.Name = "chkModificado"
        Me.chkModificado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkModificado.Properties.Appearance.Options.UseFont = True
        Me.chkModificado.Properties.Appearance.Options.UseTextOptions = True
        Me.chkModificado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkModificado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkModificado.Properties.AutoHeight = False
        Me.chkModificado.Properties.Caption = "Líneas de Detalle Modificadas"
        Me.chkModificado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch2
        Me.chkModificado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkModificado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkModificado.Size = New System.Drawing.Size(192, 19)
        Me.chkModificado.TabIndex = 1785
        Me.chkModificado.Tag = "bolModificado"
        Me.chkModificado.ToolTipTitle = "Líneas Modificadas"
        '
        'NavigationPage11
        '
        Me.NavigationPage11.Caption = "NavigationPage11"
        Me.NavigationPage11.Controls.Add(Me.PanelControl9)
        Me.NavigationPage11.Name = "NavigationPage11"
        Me.NavigationPage11.Size = New System.Drawing.Size(1778, 462)
        '
        'PanelControl9
        '
        Me.PanelControl9.Controls.Add(Me.lstProcesos)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl9.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(1778, 462)
        Me.PanelControl9.TabIndex = 1850
        '
        'lstProcesos
        '
        Me.lstProcesos.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lstProcesos.Appearance.Options.UseFont = True
        Me.lstProcesos.Location = New System.Drawing.Point(37, 23)
        Me.lstProcesos.Name = "lstProcesos"
        Me.lstProcesos.Size = New System.Drawing.Size(1669, 429)
        Me.lstProcesos.TabIndex = 1845
        '
        'NavigationFramePie
        '
        Me.NavigationFramePie.Controls.Add(Me.NavigationPage3)
        Me.NavigationFramePie.Controls.Add(Me.NavigationPage4)
        Me.NavigationFramePie.Controls.Add(Me.NavigationPage17)
        Me.NavigationFramePie.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.NavigationFramePie.Location = New System.Drawing.Point(160, 874)
        Me.NavigationFramePie.Name = "NavigationFramePie"
        Me.NavigationFramePie.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage3, Me.NavigationPage4, Me.NavigationPage17})
        Me.NavigationFramePie.SelectedPage = Me.NavigationPage3
        Me.NavigationFramePie.Size = New System.Drawing.Size(1778, 65)
        Me.NavigationFramePie.TabIndex = 1806
        Me.NavigationFramePie.Tag = "HOLA"
        Me.NavigationFramePie.Text = "NavigationFrame2"
        Me.NavigationFramePie.TransitionAnimationProperties.FrameCount = 250
        Me.NavigationFramePie.TransitionAnimationProperties.FrameInterval = 2500
        Me.NavigationFramePie.Visible = False
        '
        'NavigationPage3
        '
        Me.NavigationPage3.Caption = "NavigationPage3"
        Me.NavigationPage3.Controls.Add(Me.cmdBaseImpDto)
        Me.NavigationPage3.Controls.Add(Me.chkDtoPorImp)
        Me.NavigationPage3.Controls.Add(Me.PanelBeneficio)
        Me.NavigationPage3.Controls.Add(Me.txtImporteTotal)
        Me.NavigationPage3.Controls.Add(Me.txtTotalIva)
        Me.NavigationPage3.Controls.Add(Me.txtTotalRe)
        Me.NavigationPage3.Controls.Add(Me.txtBaseImponible)
        Me.NavigationPage3.Controls.Add(Me.txtImpDtoComercial)
        Me.NavigationPage3.Controls.Add(Me.txtDtoMaterial)
        Me.NavigationPage3.Controls.Add(Me.txtPorDtoComerial)
        Me.NavigationPage3.Controls.Add(Me.txtPortes)
        Me.NavigationPage3.Controls.Add(Me.txtImpBruto)
        Me.NavigationPage3.Controls.Add(Me.txtTotVatios)
        Me.NavigationPage3.Controls.Add(Me.txtBultos)
        Me.NavigationPage3.Controls.Add(Me.txtPeso)
        Me.NavigationPage3.Name = "NavigationPage3"
        Me.NavigationPage3.Size = New System.Drawing.Size(1778, 65)
        '
        'cmdBaseImpDto
        '
        Me.cmdBaseImpDto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdBaseImpDto.Appearance.Options.UseFont = True
        Me.cmdBaseImpDto.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdBaseImpDto.ImageOptions.SvgImage = CType(resources.GetObject("cmdBaseImpDto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdBaseImpDto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdBaseImpDto.Location = New System.Drawing.Point(1192, 27)
        Me.cmdBaseImpDto.Name = "cmdBaseImpDto"
        Me.cmdBaseImpDto.Size = New System.Drawing.Size(37, 26)
        ToolTipTitleItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem5.Text = "Acción:"
        ToolTipItem5.Text = "Reemplaza la Base Imponible" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "por una Nueva Base Imponible" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Aplicando la Diferenc" &
    "ia en Porcentaje " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de Descuento a cada Artículo"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.cmdBaseImpDto.SuperTip = SuperToolTip5
        Me.cmdBaseImpDto.TabIndex = 2284
        Me.cmdBaseImpDto.Text = "Descuentos"
        Me.cmdBaseImpDto.Visible = False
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
        Me.chkDtoPorImp.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch2
        Me.chkDtoPorImp.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkDtoPorImp.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkDtoPorImp.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkDtoPorImp.Size = New System.Drawing.Size(20, 23)
        Me.chkDtoPorImp.TabIndex = 2301
        Me.chkDtoPorImp.Tag = "bDtoPorImp"
        '
        'PanelBeneficio
        '
        Me.PanelBeneficio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBeneficio.Controls.Add(Me.txtTotalCosteCA)
        Me.PanelBeneficio.Controls.Add(Me.txtTotalBeneCA)
        Me.PanelBeneficio.Controls.Add(Me.cmdVerResumen)
        Me.PanelBeneficio.Location = New System.Drawing.Point(238, 6)
        Me.PanelBeneficio.Name = "PanelBeneficio"
        Me.PanelBeneficio.Size = New System.Drawing.Size(240, 51)
        Me.PanelBeneficio.TabIndex = 2296
        Me.PanelBeneficio.Visible = False
        '
        'txtTotalCosteCA
        '
        Me.txtTotalCosteCA.EditValue = ""
        Me.txtTotalCosteCA.Enabled = False
        Me.txtTotalCosteCA.Location = New System.Drawing.Point(10, 8)
        Me.txtTotalCosteCA.Name = "txtTotalCosteCA"
        Me.txtTotalCosteCA.Properties.AccessibleName = "Importe"
        Me.txtTotalCosteCA.Properties.AdvancedModeOptions.Label = "Total Coste:"
        Me.txtTotalCosteCA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTotalCosteCA.Properties.Appearance.Options.UseFont = True
        Me.txtTotalCosteCA.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalCosteCA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalCosteCA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtTotalCosteCA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtTotalCosteCA.Properties.AutoHeight = False
        Me.txtTotalCosteCA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalCosteCA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalCosteCA.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotalCosteCA.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtTotalCosteCA.Properties.MaskSettings.Set("mask", "c")
        Me.txtTotalCosteCA.Properties.NullText = "0"
        Me.txtTotalCosteCA.Properties.ReadOnly = True
        Me.txtTotalCosteCA.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotalCosteCA.Properties.UseMaskAsDisplayFormat = True
        Me.txtTotalCosteCA.Size = New System.Drawing.Size(85, 36)
        Me.txtTotalCosteCA.TabIndex = 475
        Me.txtTotalCosteCA.Tag = ""
        Me.txtTotalCosteCA.ToolTipTitle = "Importe Total Coste"
        '
        'txtTotalBeneCA
        '
        Me.txtTotalBeneCA.EditValue = ""
        Me.txtTotalBeneCA.Enabled = False
        Me.txtTotalBeneCA.Location = New System.Drawing.Point(101, 8)
        Me.txtTotalBeneCA.Name = "txtTotalBeneCA"
        Me.txtTotalBeneCA.Properties.AccessibleName = "Importe"
        Me.txtTotalBeneCA.Properties.AdvancedModeOptions.Label = "Total Beneficio:"
        Me.txtTotalBeneCA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTotalBeneCA.Properties.Appearance.Options.UseFont = True
        Me.txtTotalBeneCA.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalBeneCA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalBeneCA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtTotalBeneCA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtTotalBeneCA.Properties.AutoHeight = False
        Me.txtTotalBeneCA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalBeneCA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalBeneCA.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotalBeneCA.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtTotalBeneCA.Properties.MaskSettings.Set("mask", "c")
        Me.txtTotalBeneCA.Properties.NullText = "0"
        Me.txtTotalBeneCA.Properties.ReadOnly = True
        Me.txtTotalBeneCA.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotalBeneCA.Properties.UseMaskAsDisplayFormat = True
        Me.txtTotalBeneCA.Size = New System.Drawing.Size(92, 36)
        Me.txtTotalBeneCA.TabIndex = 474
        Me.txtTotalBeneCA.Tag = ""
        Me.txtTotalBeneCA.ToolTipTitle = "Importe Total Beneficio"
        '
        'cmdVerResumen
        '
        Me.cmdVerResumen.Appearance.Options.UseTextOptions = True
        Me.cmdVerResumen.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdVerResumen.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdVerResumen.ImageOptions.SvgImage = CType(resources.GetObject("cmdVerResumen.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdVerResumen.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdVerResumen.Location = New System.Drawing.Point(200, 8)
        Me.cmdVerResumen.Name = "cmdVerResumen"
        Me.cmdVerResumen.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdVerResumen.Size = New System.Drawing.Size(22, 36)
        ToolTipTitleItem12.Text = "Acción:"
        ToolTipItem6.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Resumen Costes y Beneficios"
        ToolTipTitleItem13.LeftIndent = 6
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem6)
        SuperToolTip12.Items.Add(ToolTipTitleItem13)
        Me.cmdVerResumen.SuperTip = SuperToolTip12
        Me.cmdVerResumen.TabIndex = 2300
        '
        'txtImporteTotal
        '
        Me.txtImporteTotal.EditValue = ""
        Me.txtImporteTotal.Enabled = False
        Me.txtImporteTotal.Location = New System.Drawing.Point(1574, 6)
        Me.txtImporteTotal.Name = "txtImporteTotal"
        Me.txtImporteTotal.Properties.AccessibleName = "Importe"
        Me.txtImporteTotal.Properties.AdvancedModeOptions.Label = "Total Presupuesto:"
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
        Me.txtImporteTotal.Tag = "numTotalPresupuesto"
        Me.txtImporteTotal.ToolTipTitle = "Importe Total Presupuesto"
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
    End Sub

End Class
