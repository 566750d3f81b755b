Partial Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFacturasClientes))
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        CType(Me.txtImpoTRANSesp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpoPEResp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpoMATesp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtilPREesp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationPage17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage17.SuspendLayout()
        CType(Me.chkTachado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSubrayado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkItalica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNegrita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorFondo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmdGuardarFuente.SuspendLayout()
        CType(Me.ColorFuente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.feFuenteLinea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seTamaño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationAltasRef.SuspendLayout()
        CType(Me.NavigationPage9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage9.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtNumPresu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueContrato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueContratoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sluePartida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sluePartidaView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdActuContrato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecogida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrdenRep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroAux.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaAux.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSuDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnTransporte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtImpoTRANSesp
        '
        Me.txtImpoTRANSesp.EditValue = Nothing
        '
        '
        '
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
        '
        '
        '
        Me.txtImpoPEResp.Properties.AccessibleName = "Importe"
        Me.txtImpoPEResp.Properties.AdvancedModeOptions.Label = "Personal:"
        Me.txtImpoPEResp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImpoPEResp.Properties.Appearance.Options.UseFont = True
        Me.txtImpoPEResp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpoPEResp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpoPEResp.Properties.AutoHeight = False
        Me.txtImpoPEResp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        '
        '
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
        '
        '
        '
        Me.txtImpoMATesp.Properties.AccessibleName = "Importe"
        Me.txtImpoMATesp.Properties.AdvancedModeOptions.Label = "Materiales:"
        Me.txtImpoMATesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImpoMATesp.Properties.Appearance.Options.UseFont = True
        Me.txtImpoMATesp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpoMATesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpoMATesp.Properties.AutoHeight = False
        Me.txtImpoMATesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        '
        '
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
        Me.chkUtilPREesp.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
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
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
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
        Me.LabelControl63.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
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
        Me.NavigationPage17.Size = New System.Drawing.Size(1768, 65)
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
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
        Me.chkTachado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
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
        Me.chkSubrayado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSubrayado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSubrayado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSubrayado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkSubrayado.Size = New System.Drawing.Size(94, 31)
        Me.chkSubrayado.TabIndex = 2286
        Me.chkSubrayado.Tag = ""
        '
        'chkItalica
        '
        Me.chkItalica.Location = New System.Drawing.Point(599, 17)
        Me.chkItalica.Name = "chkItalica"
        Me.chkItalica.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkItalica.Properties.Appearance.Options.UseFont = True
        Me.chkItalica.Properties.Appearance.Options.UseTextOptions = True
        Me.chkItalica.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkItalica.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkItalica.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkItalica.Properties.AutoHeight = False
        Me.chkItalica.Properties.Caption = "Itálica"
        Me.chkItalica.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkItalica.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkItalica.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkItalica.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkItalica.Size = New System.Drawing.Size(65, 31)
        Me.chkItalica.TabIndex = 2285
        Me.chkItalica.Tag = ""
        '
        'chkNegrita
        '
        Me.chkNegrita.Location = New System.Drawing.Point(505, 17)
        Me.chkNegrita.Name = "chkNegrita"
        Me.chkNegrita.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNegrita.Properties.Appearance.Options.UseFont = True
        Me.chkNegrita.Properties.Appearance.Options.UseTextOptions = True
        Me.chkNegrita.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkNegrita.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkNegrita.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkNegrita.Properties.AutoHeight = False
        Me.chkNegrita.Properties.Caption = "Negrita"
        Me.chkNegrita.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkNegrita.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkNegrita.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkNegrita.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkNegrita.Size = New System.Drawing.Size(70, 31)
        Me.chkNegrita.TabIndex = 2284
        Me.chkNegrita.Tag = ""
        '
        'ColorFondo
        '
        Me.ColorFondo.EditValue = System.Drawing.Color.White
        Me.ColorFondo.Location = New System.Drawing.Point(1471, 15)
        Me.ColorFondo.Name = "ColorFondo"
        '
        '
        '
        Me.ColorFondo.Properties.AdvancedModeOptions.Label = "Fondo:"
        Me.ColorFondo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorFondo.Properties.Appearance.Options.UseFont = True
        Me.ColorFondo.Properties.AutoHeight = False
        Me.ColorFondo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorFondo.Properties.NullColor = System.Drawing.Color.Empty
        Me.ColorFondo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColorFondo.Size = New System.Drawing.Size(134, 36)
        Me.ColorFondo.TabIndex = 1701
        '
        'cmdGuardarFuente
        '
        Me.cmdGuardarFuente.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGuardarFuente.Appearance.Options.UseFont = True
        Me.cmdGuardarFuente.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdGuardarFuente.AppearanceHovered.Options.UseFont = True
        Me.cmdGuardarFuente.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdGuardarFuente.AppearancePressed.Options.UseFont = True
        Me.cmdGuardarFuente.ImageOptions.SvgImage = CType(resources.GetObject("cmdGuardarFuente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGuardarFuente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGuardarFuente.Location = New System.Drawing.Point(1611, 10)
        Me.cmdGuardarFuente.Name = "cmdGuardarFuente"
        Me.cmdGuardarFuente.Size = New System.Drawing.Size(74, 45)
        Me.cmdGuardarFuente.TabIndex = 1142
        Me.cmdGuardarFuente.Text = "Aceptar"
        '
        'ColorFuente
        '
        Me.ColorFuente.EditValue = System.Drawing.Color.Black
        Me.ColorFuente.Location = New System.Drawing.Point(1331, 15)
        Me.ColorFuente.Name = "ColorFuente"
        '
        '
        '
        Me.ColorFuente.Properties.AdvancedModeOptions.Label = "Fuente:"
        Me.ColorFuente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorFuente.Properties.Appearance.Options.UseFont = True
        Me.ColorFuente.Properties.AutoHeight = False
        Me.ColorFuente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorFuente.Properties.NullColor = System.Drawing.Color.Empty
        Me.ColorFuente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColorFuente.Size = New System.Drawing.Size(134, 36)
        Me.ColorFuente.TabIndex = 1144
        '
        'feFuenteLinea
        '
        Me.feFuenteLinea.Location = New System.Drawing.Point(943, 15)
        Me.feFuenteLinea.Name = "feFuenteLinea"
        '
        '
        '
        Me.feFuenteLinea.Properties.AdvancedModeOptions.Label = "Fuente:"
        Me.feFuenteLinea.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.feFuenteLinea.Properties.Appearance.Options.UseFont = True
        Me.feFuenteLinea.Properties.AutoHeight = False
        Me.feFuenteLinea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.feFuenteLinea.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.feFuenteLinea.Size = New System.Drawing.Size(295, 36)
        Me.feFuenteLinea.TabIndex = 83
        '
        'seTamaño
        '
        Me.seTamaño.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.seTamaño.Location = New System.Drawing.Point(1244, 15)
        Me.seTamaño.Name = "seTamaño"
        '
        '
        '
        Me.seTamaño.Properties.AccessibleName = "Entero"
        Me.seTamaño.Properties.AdvancedModeOptions.Label = "Tamaño:"
        Me.seTamaño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seTamaño.Properties.Appearance.Options.UseFont = True
        Me.seTamaño.Properties.AutoHeight = False
        Me.seTamaño.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seTamaño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.seTamaño.Size = New System.Drawing.Size(81, 36)
        Me.seTamaño.TabIndex = 84
        '
        'NavigationAltasRef
        '
        Me.NavigationAltasRef.Controls.Add(Me.NavigationPage9)
        Me.NavigationAltasRef.Controls.Add(Me.NavigationPage10)
        Me.NavigationAltasRef.Controls.Add(Me.NavigationPage7)
        Me.NavigationAltasRef.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavigationAltasRef.Location = New System.Drawing.Point(160, 232)
        Me.NavigationAltasRef.Name = "NavigationAltasRef"
        Me.NavigationAltasRef.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage9, Me.NavigationPage10, Me.NavigationPage7})
        Me.NavigationAltasRef.SelectedPage = Me.NavigationPage9
        Me.NavigationAltasRef.Size = New System.Drawing.Size(1768, 180)
        Me.NavigationAltasRef.TabIndex = 1618
        Me.NavigationAltasRef.Text = "NavigationFrame1"
        Me.NavigationAltasRef.TransitionAnimationProperties.FrameCount = 10
        Me.NavigationAltasRef.TransitionAnimationProperties.FrameInterval = 5
        '
        'NavigationPage9
        '
        Me.NavigationPage9.Caption = "NavigationPage9"
        Me.NavigationPage9.Controls.Add(Me.PanelControl2)
        Me.NavigationPage9.Name = "NavigationPage9"
        Me.NavigationPage9.Size = New System.Drawing.Size(1768, 180)
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.txtNumPresu)
        Me.PanelControl2.Controls.Add(Me.slueContrato)
        Me.PanelControl2.Controls.Add(Me.txtInfoDomicilio)
        Me.PanelControl2.Controls.Add(Me.sluePartida)
        Me.PanelControl2.Controls.Add(Me.txtEnvio)
        Me.PanelControl2.Controls.Add(Me.cmdActuContrato)
        Me.PanelControl2.Controls.Add(Me.txtRecogida)
        Me.PanelControl2.Controls.Add(Me.txtOrdenRep)
        Me.PanelControl2.Controls.Add(Me.txtInfoBanco)
        Me.PanelControl2.Controls.Add(Me.txtNumeroAux)
        Me.PanelControl2.Controls.Add(Me.dtFechaAux)
        Me.PanelControl2.Controls.Add(Me.txtSuDocumento)
        Me.PanelControl2.Controls.Add(Me.btnTransporte)
        Me.PanelControl2.Controls.Add(Me.txtHora)
        Me.PanelControl2.Controls.Add(Me.sluePreparadoPor)
        Me.PanelControl2.Controls.Add(Me.txtHoraPrep)
        Me.PanelControl2.Controls.Add(Me.cmdAnularBanco)
        Me.PanelControl2.Controls.Add(Me.btnBanco)
        Me.PanelControl2.Controls.Add(Me.btnDomicilios)
        Me.PanelControl2.Controls.Add(Me.txtCif)
        Me.PanelControl2.Controls.Add(Me.txtCodigo)
        Me.PanelControl2.Controls.Add(Me.LabelControl5)
        Me.PanelControl2.Controls.Add(Me.btnRepre)
        Me.PanelControl2.Controls.Add(Me.TextEdit1)
        Me.PanelControl2.Controls.Add(Me.btnFormaPago)
        Me.PanelControl2.Controls.Add(Me.ComboBoxEdit1)
        Me.PanelControl2.Controls.Add(Me.LabelControl9)
        Me.PanelControl2.Controls.Add(Me.slueIdBanco)
        Me.PanelControl2.Controls.Add(Me.slueFormaPago)
        Me.PanelControl2.Controls.Add(Me.TextEdit2)
        Me.PanelControl2.Controls.Add(Me.slueTransportistaRec)
        Me.PanelControl2.Controls.Add(Me.slueRepresentante)
        Me.PanelControl2.Controls.Add(Me.slueDomiEnvio)
        Me.PanelControl2.Controls.Add(Me.slueTransportista)
        Me.PanelControl2.Controls.Add(Me.cboGrupoDoc)
        Me.PanelControl2.Controls.Add(Me.txtSolicitadoPor)
        Me.PanelControl2.Controls.Add(Me.txtRealizadoPor)
        Me.PanelControl2.Controls.Add(Me.slueBancoCobro)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1768, 180)
        Me.PanelControl2.TabIndex = 1713
        '
        'txtNumPresu
        '
        Me.txtNumPresu.EditValue = ""
        Me.txtNumPresu.Enabled = False
        Me.txtNumPresu.EnterMoveNextControl = True
        Me.txtNumPresu.Location = New System.Drawing.Point(1045, 131)
        Me.txtNumPresu.Name = "txtNumPresu"
        '
        '
        '
        Me.txtNumPresu.Properties.AdvancedModeOptions.Label = "Nº Presupuesto:"
        Me.txtNumPresu.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumPresu.Properties.Appearance.Options.UseFont = True
        Me.txtNumPresu.Properties.AutoHeight = False
        Me.txtNumPresu.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumPresu.Properties.UseReadOnlyAppearance = False
        Me.txtNumPresu.Size = New System.Drawing.Size(104, 36)
        Me.txtNumPresu.TabIndex = 1782
        Me.txtNumPresu.Tag = "strNumPresupuesto"
        Me.txtNumPresu.ToolTipTitle = "Su Nº de Documento"
        Me.txtNumPresu.Visible = False
        '
        'slueContrato
        '
        Me.slueContrato.EditValue = ""
        Me.slueContrato.Location = New System.Drawing.Point(1045, 47)
        Me.slueContrato.Name = "slueContrato"
        '
        '
        '
        Me.slueContrato.Properties.AdvancedModeOptions.Label = "Contrato:"
        Me.slueContrato.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueContrato.Properties.Appearance.Options.UseFont = True
        Me.slueContrato.Properties.AutoHeight = False
        Me.slueContrato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueContrato.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueContrato.Properties.NullText = ""
        Me.slueContrato.Properties.PopupView = Me.slueContratoView
        Me.slueContrato.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueContrato.Properties.UseReadOnlyAppearance = False
        Me.slueContrato.Size = New System.Drawing.Size(242, 36)
        Me.slueContrato.TabIndex = 1792
        Me.slueContrato.Tag = "numCdContrato"
        Me.slueContrato.ToolTipTitle = "Código Forma de Pago"
        '
        'slueContratoView
        '
        Me.slueContratoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueContratoView.Name = "slueContratoView"
        Me.slueContratoView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueContratoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueContratoView.OptionsView.ShowGroupPanel = False
        '
        'txtInfoDomicilio
        '
        Me.txtInfoDomicilio.EditValue = ""
        Me.txtInfoDomicilio.EnterMoveNextControl = True
        Me.txtInfoDomicilio.Location = New System.Drawing.Point(2, 5)
        Me.txtInfoDomicilio.Name = "txtInfoDomicilio"
        '
        '
        '
        Me.txtInfoDomicilio.Properties.AccessibleDescription = "BORRAR TEXTO"
        Me.txtInfoDomicilio.Properties.AccessibleName = ""
        Me.txtInfoDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio / Concejalía:"
        Me.txtInfoDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInfoDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtInfoDomicilio.Properties.AutoHeight = False
        Me.txtInfoDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtInfoDomicilio.Size = New System.Drawing.Size(238, 36)
        Me.txtInfoDomicilio.TabIndex = 1758
        Me.txtInfoDomicilio.Tag = "strDomicilio"
        Me.txtInfoDomicilio.ToolTipTitle = "Domicilio"
        '
        'sluePartida
        '
        Me.sluePartida.EditValue = ""
        Me.sluePartida.Location = New System.Drawing.Point(1045, 88)
        Me.sluePartida.Name = "sluePartida"
        '
        '
        '
        Me.sluePartida.Properties.AdvancedModeOptions.Label = "Partída / Lote:"
        Me.sluePartida.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sluePartida.Properties.Appearance.Options.UseFont = True
        Me.sluePartida.Properties.AutoHeight = False
        Me.sluePartida.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sluePartida.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.sluePartida.Properties.NullText = ""
        Me.sluePartida.Properties.PopupView = Me.sluePartidaView
        Me.sluePartida.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.sluePartida.Properties.UseReadOnlyAppearance = False
        Me.sluePartida.Size = New System.Drawing.Size(242, 36)
        Me.sluePartida.TabIndex = 1794
        Me.sluePartida.Tag = "numCdPartida"
        Me.sluePartida.ToolTipTitle = "Código Forma de Pago"
        '
        'sluePartidaView
        '
        Me.sluePartidaView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.sluePartidaView.Name = "sluePartidaView"
        Me.sluePartidaView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.sluePartidaView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.sluePartidaView.OptionsView.ShowGroupPanel = False
        '
        'txtEnvio
        '
        Me.txtEnvio.EditValue = ""
        Me.txtEnvio.Location = New System.Drawing.Point(663, 5)
        Me.txtEnvio.Name = "txtEnvio"
        '
        '
        '
        Me.txtEnvio.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEnvio.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEnvio.Properties.AdvancedModeOptions.Label = "Dirección de Entrega:"
        Me.txtEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtEnvio.Properties.Appearance.Options.UseFont = True
        Me.txtEnvio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEnvio.Size = New System.Drawing.Size(281, 78)
        Me.txtEnvio.TabIndex = 1830
        Me.txtEnvio.Tag = "strEnvio"
        Me.txtEnvio.ToolTipTitle = "Envío"
        '
        'cmdActuContrato
        '
        Me.cmdActuContrato.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActuContrato.Appearance.Options.UseFont = True
        Me.cmdActuContrato.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.cmdActuContrato.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuContrato.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActuContrato.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActuContrato.Location = New System.Drawing.Point(1287, 47)
        Me.cmdActuContrato.Name = "cmdActuContrato"
        Me.cmdActuContrato.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdActuContrato.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem9.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem9.Text = "Acción:"
        ToolTipItem9.Text = "Actualiza los contratos"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.cmdActuContrato.SuperTip = SuperToolTip9
        Me.cmdActuContrato.TabIndex = 1795
        Me.cmdActuContrato.Visible = False
        '
        'txtRecogida
        '
        Me.txtRecogida.EditValue = ""
        Me.txtRecogida.Location = New System.Drawing.Point(663, 89)
        Me.txtRecogida.Name = "txtRecogida"
        '
        '
        '
        Me.txtRecogida.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRecogida.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRecogida.Properties.AdvancedModeOptions.Label = "Dirección de Recogida:"
        Me.txtRecogida.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRecogida.Properties.Appearance.Options.UseFont = True
        Me.txtRecogida.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRecogida.Size = New System.Drawing.Size(281, 78)
        Me.txtRecogida.TabIndex = 1829
        Me.txtRecogida.Tag = "strRecogida"
        Me.txtRecogida.ToolTipTitle = "Recogida"
        '
        'txtOrdenRep
        '
        Me.txtOrdenRep.EditValue = ""
        Me.txtOrdenRep.Enabled = False
        Me.txtOrdenRep.EnterMoveNextControl = True
        Me.txtOrdenRep.Location = New System.Drawing.Point(1155, 131)
        Me.txtOrdenRep.Name = "txtOrdenRep"
        '
        '
        '
        Me.txtOrdenRep.Properties.AdvancedModeOptions.Label = "Nº Orden Reparación:"
        Me.txtOrdenRep.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrdenRep.Properties.Appearance.Options.UseFont = True
        Me.txtOrdenRep.Properties.AutoHeight = False
        Me.txtOrdenRep.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtOrdenRep.Properties.UseReadOnlyAppearance = False
        Me.txtOrdenRep.Size = New System.Drawing.Size(132, 36)
        Me.txtOrdenRep.TabIndex = 1760
        Me.txtOrdenRep.Tag = "strNumOrden"
        Me.txtOrdenRep.ToolTipTitle = "Nº Orden Reparación"
        Me.txtOrdenRep.Visible = False
        '
        'txtInfoBanco
        '
        Me.txtInfoBanco.EditValue = ""
        Me.txtInfoBanco.Enabled = False
        Me.txtInfoBanco.EnterMoveNextControl = True
        Me.txtInfoBanco.Location = New System.Drawing.Point(2, 89)
        Me.txtInfoBanco.Name = "txtInfoBanco"
        '
        '
        '
        Me.txtInfoBanco.Properties.AccessibleDescription = "BORRAR TEXTO"
        Me.txtInfoBanco.Properties.AccessibleName = ""
        Me.txtInfoBanco.Properties.AdvancedModeOptions.Label = "Banco del Cliente:"
        Me.txtInfoBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInfoBanco.Properties.Appearance.Options.UseFont = True
        Me.txtInfoBanco.Properties.AutoHeight = False
        Me.txtInfoBanco.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtInfoBanco.Size = New System.Drawing.Size(238, 36)
        Me.txtInfoBanco.TabIndex = 1759
        Me.txtInfoBanco.Tag = ""
        '
        'txtNumeroAux
        '
        Me.txtNumeroAux.EditValue = ""
        Me.txtNumeroAux.EnterMoveNextControl = True
        Me.txtNumeroAux.Location = New System.Drawing.Point(432, 89)
        Me.txtNumeroAux.Name = "txtNumeroAux"
        '
        '
        '
        Me.txtNumeroAux.Properties.AdvancedModeOptions.Label = "Número Auxiliar:"
        Me.txtNumeroAux.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNumeroAux.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroAux.Properties.AutoHeight = False
        Me.txtNumeroAux.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumeroAux.Properties.UseReadOnlyAppearance = False
        Me.txtNumeroAux.Size = New System.Drawing.Size(142, 36)
        Me.txtNumeroAux.TabIndex = 1743
        Me.txtNumeroAux.Tag = "strAux"
        Me.txtNumeroAux.ToolTipTitle = "Número Auxiliar"
        '
        'dtFechaAux
        '
        Me.dtFechaAux.EditValue = ""
        Me.dtFechaAux.EnterMoveNextControl = True
        Me.dtFechaAux.Location = New System.Drawing.Point(342, 89)
        Me.dtFechaAux.Name = "dtFechaAux"
        '
        '
        '
        Me.dtFechaAux.Properties.AdvancedModeOptions.Label = "Auxiliar:"
        Me.dtFechaAux.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFechaAux.Properties.Appearance.Options.UseFont = True
        Me.dtFechaAux.Properties.AutoHeight = False
        Me.dtFechaAux.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAux.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAux.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaAux.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaAux.Properties.EditFormat.FormatString = ""
        Me.dtFechaAux.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaAux.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaAux.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaAux.Properties.UseReadOnlyAppearance = False
        Me.dtFechaAux.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaAux.TabIndex = 1744
        Me.dtFechaAux.Tag = "fecFecAux"
        Me.dtFechaAux.ToolTipTitle = "Fecha Auxiliar"
        '
        'txtSuDocumento
        '
        Me.txtSuDocumento.EditValue = ""
        Me.txtSuDocumento.EnterMoveNextControl = True
        Me.txtSuDocumento.Location = New System.Drawing.Point(342, 131)
        Me.txtSuDocumento.Name = "txtSuDocumento"
        '
        '
        '
        Me.txtSuDocumento.Properties.AdvancedModeOptions.Label = "Su Nº Documento:"
        Me.txtSuDocumento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSuDocumento.Properties.Appearance.Options.UseFont = True
        Me.txtSuDocumento.Properties.AutoHeight = False
        Me.txtSuDocumento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSuDocumento.Properties.UseReadOnlyAppearance = False
        Me.txtSuDocumento.Size = New System.Drawing.Size(232, 36)
        Me.txtSuDocumento.TabIndex = 1742
        Me.txtSuDocumento.Tag = "strSuDocumento"
        Me.txtSuDocumento.ToolTipTitle = "Su Nº de Documento"
        '
        'btnTransporte
        '
        Me.btnTransporte.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTransporte.Appearance.Options.UseFont = True
        Me.btnTransporte.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnTransporte.ImageOptions.SvgImage = CType(resources.GetObject("btnTransporte.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnTransporte.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnTransporte.Location = New System.Drawing.Point(968, 68)
        Me.btnTransporte.Name = "btnTransporte"
        Me.btnTransporte.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem10.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem10.Text = "Acción:"
        ToolTipItem10.Text = "Actualizar Listado de Transportistas"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.btnTransporte.SuperTip = SuperToolTip10
        Me.btnTransporte.TabIndex = 1797
        Me.btnTransporte.Visible = False
        '
        'frmFacturasClientes
        '
        CType(Me.txtImpoTRANSesp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpoPEResp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpoMATesp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtilPREesp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationPage17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage17.ResumeLayout(False)
        CType(Me.chkTachado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSubrayado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkItalica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNegrita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorFondo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmdGuardarFuente.ResumeLayout(False)
        CType(Me.ColorFuente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.feFuenteLinea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seTamaño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationAltasRef.ResumeLayout(False)
        CType(Me.NavigationPage9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage9.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.txtNumPresu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueContrato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueContratoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sluePartida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sluePartidaView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdActuContrato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecogida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrdenRep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroAux.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaAux.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSuDocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnTransporte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
