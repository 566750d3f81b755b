Partial Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlbaranesClientes))
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem16 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        '
        'txtBIesp
        '
        txtBIesp.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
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
        txtImpoTRANSesp.Location = New Point(1004, 14)
        txtImpoTRANSesp.Name = "txtImpoTRANSesp"
        txtImpoTRANSesp.Properties.AccessibleName = "Importe"
        txtImpoTRANSesp.Properties.AdvancedModeOptions.Label = "Transporte:"
        txtImpoTRANSesp.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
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
        txtImpoPEResp.Location = New Point(918, 14)
        txtImpoPEResp.Name = "txtImpoPEResp"
        txtImpoPEResp.Properties.AccessibleName = "Importe"
        txtImpoPEResp.Properties.AdvancedModeOptions.Label = "Personal:"
        txtImpoPEResp.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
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
        txtImpoMATesp.Location = New Point(832, 14)
        txtImpoMATesp.Name = "txtImpoMATesp"
        txtImpoMATesp.Properties.AccessibleName = "Importe"
        txtImpoMATesp.Properties.AdvancedModeOptions.Label = "Materiales:"
        txtImpoMATesp.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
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
        chkUtilPREesp.Location = New Point(550, 16)
        chkUtilPREesp.Name = "chkUtilPREesp"
        chkUtilPREesp.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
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
        LabelControl17.Appearance.Font = New Font("Segoe UI", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl17.Appearance.Options.UseFont = True
        LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl17.Location = New Point(22, 22)
        LabelControl17.Name = "LabelControl17"
        LabelControl17.Size = New Size(158, 21)
        LabelControl17.TabIndex = 1285
        LabelControl17.Text = "PRECIOS ESPECIALES"
        '
        'LabelControl63
        '
        LabelControl63.Appearance.Font = New Font("Segoe UI", 9.0!)
        LabelControl63.Appearance.Options.UseFont = True
        LabelControl63.Appearance.Options.UseTextOptions = True
        LabelControl63.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        LabelControl63.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl63.Location = New Point(230, 14)
        LabelControl63.Name = "LabelControl63"
        LabelControl63.Size = New Size(230, 37)
        LabelControl63.TabIndex = 1173
        LabelControl63.Text = "¡NOTA! - Los Precios Especiales ANULAN los Importes Reales del Documento."
        '
        'NavigationPage17
        '
        NavigationPage17.Caption = "NavigationPage17"
        NavigationPage17.Controls.Add(LabelControl8)
        NavigationPage17.Controls.Add(chkTachado)
        NavigationPage17.Controls.Add(chkSubrayado)
        NavigationPage17.Controls.Add(chkItalica)
        NavigationPage17.Controls.Add(chkNegrita)
        NavigationPage17.Controls.Add(ColorFondo)
        NavigationPage17.Controls.Add(cmdGuardarFuente)
        NavigationPage17.Controls.Add(ColorFuente)
        NavigationPage17.Controls.Add(feFuenteLinea)
        NavigationPage17.Controls.Add(seTamaño)
        NavigationPage17.Name = "NavigationPage17"
        NavigationPage17.Size = New Size(1768, 65)
        '
        'LabelControl8
        '
        LabelControl8.Appearance.Font = New Font("Segoe UI", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl8.Appearance.Options.UseFont = True
        LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl8.Location = New Point(22, 22)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New Size(373, 21)
        LabelControl8.TabIndex = 2288
        LabelControl8.Text = "FORMATO CELDA DE LA COLUMNA DESCRIPCIÓN"
        '
        'chkTachado
        '
        chkTachado.Location = New Point(806, 17)
        chkTachado.Name = "chkTachado"
        chkTachado.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        chkTachado.Properties.Appearance.Options.UseFont = True
        chkTachado.Properties.Appearance.Options.UseTextOptions = True
        chkTachado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkTachado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkTachado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkTachado.Properties.AutoHeight = False
        chkTachado.Properties.Caption = "Tachado"
        chkTachado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkTachado.Properties.CheckBoxOptions.SvgColorChecked = Color.LimeGreen
        chkTachado.Properties.CheckBoxOptions.SvgColorUnchecked = Color.Gainsboro
        chkTachado.Properties.CheckBoxOptions.SvgImageSize = New Size(32, 32)
        chkTachado.Size = New Size(78, 31)
        chkTachado.TabIndex = 2287
        chkTachado.Tag = ""
        '
        'chkSubrayado
        '
        chkSubrayado.Location = New Point(688, 17)
        chkSubrayado.Name = "chkSubrayado"
        chkSubrayado.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        chkSubrayado.Properties.Appearance.Options.UseFont = True
        chkSubrayado.Properties.Appearance.Options.UseTextOptions = True
        chkSubrayado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkSubrayado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkSubrayado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkSubrayado.Properties.AutoHeight = False
        chkSubrayado.Properties.Caption = "Subrayado"
        chkSubrayado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkSubrayado.Properties.CheckBoxOptions.SvgColorChecked = Color.LimeGreen
        chkSubrayado.Properties.CheckBoxOptions.SvgColorUnchecked = Color.Gainsboro
        chkSubrayado.Properties.CheckBoxOptions.SvgImageSize = New Size(32, 32)
        chkSubrayado.Size = New Size(94, 31)
        chkSubrayado.TabIndex = 2286
        chkSubrayado.Tag = ""
        '
        'chkItalica
        '
        chkItalica.Location = New Point(599, 17)
        chkItalica.Name = "chkItalica"
        chkItalica.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        chkItalica.Properties.Appearance.Options.UseFont = True
        chkItalica.Properties.Appearance.Options.UseTextOptions = True
        chkItalica.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkItalica.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkItalica.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkItalica.Properties.AutoHeight = False
        chkItalica.Properties.Caption = "Itálica"
        chkItalica.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkItalica.Properties.CheckBoxOptions.SvgColorChecked = Color.LimeGreen
        chkItalica.Properties.CheckBoxOptions.SvgColorUnchecked = Color.Gainsboro
        chkItalica.Properties.CheckBoxOptions.SvgImageSize = New Size(32, 32)
        chkItalica.Size = New Size(65, 31)
        chkItalica.TabIndex = 2285
        chkItalica.Tag = ""
        '
        'chkNegrita
        '
        chkNegrita.Location = New Point(505, 17)
        chkNegrita.Name = "chkNegrita"
        chkNegrita.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        chkNegrita.Properties.Appearance.Options.UseFont = True
        chkNegrita.Properties.Appearance.Options.UseTextOptions = True
        chkNegrita.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkNegrita.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkNegrita.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkNegrita.Properties.AutoHeight = False
        chkNegrita.Properties.Caption = "Negrita"
        chkNegrita.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkNegrita.Properties.CheckBoxOptions.SvgColorChecked = Color.LimeGreen
        chkNegrita.Properties.CheckBoxOptions.SvgColorUnchecked = Color.Gainsboro
        chkNegrita.Properties.CheckBoxOptions.SvgImageSize = New Size(32, 32)
        chkNegrita.Size = New Size(70, 31)
        chkNegrita.TabIndex = 2284
        chkNegrita.Tag = ""
        '
        'ColorFondo
        '
        ColorFondo.EditValue = Color.White
        ColorFondo.Location = New Point(1471, 15)
        ColorFondo.Name = "ColorFondo"
        ColorFondo.Properties.AdvancedModeOptions.Label = "Fondo:"
        ColorFondo.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ColorFondo.Properties.Appearance.Options.UseFont = True
        ColorFondo.Properties.AutoHeight = False
        ColorFondo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ColorFondo.Properties.NullColor = Color.Empty
        ColorFondo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        ColorFondo.Size = New Size(134, 36)
        ColorFondo.TabIndex = 1701
        '
        'cmdGuardarFuente
        '
        cmdGuardarFuente.Appearance.Font = New Font("Segoe UI", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        cmdGuardarFuente.Appearance.Options.UseFont = True
        cmdGuardarFuente.AppearanceHovered.Font = New Font("Segoe UI", 8.25!, FontStyle.Bold)
        cmdGuardarFuente.AppearanceHovered.Options.UseFont = True
        cmdGuardarFuente.AppearancePressed.Font = New Font("Segoe UI", 8.25!, FontStyle.Bold)
        cmdGuardarFuente.AppearancePressed.Options.UseFont = True
        cmdGuardarFuente.ImageOptions.SvgImage = CType(resources.GetObject("cmdGuardarFuente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdGuardarFuente.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdGuardarFuente.Location = New Point(1611, 10)
        cmdGuardarFuente.Name = "cmdGuardarFuente"
        cmdGuardarFuente.Size = New Size(74, 45)
        cmdGuardarFuente.TabIndex = 1142
        cmdGuardarFuente.Text = "Aceptar"
        '
        'ColorFuente
        '
        ColorFuente.EditValue = Color.Black
        ColorFuente.Location = New Point(1331, 15)
        ColorFuente.Name = "ColorFuente"
        ColorFuente.Properties.AdvancedModeOptions.Label = "Fuente:"
        ColorFuente.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ColorFuente.Properties.Appearance.Options.UseFont = True
        ColorFuente.Properties.AutoHeight = False
        ColorFuente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ColorFuente.Properties.NullColor = Color.Empty
        ColorFuente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        ColorFuente.Size = New Size(134, 36)
        ColorFuente.TabIndex = 1144
        '
        'feFuenteLinea
        '
        feFuenteLinea.Location = New Point(943, 15)
        feFuenteLinea.Name = "feFuenteLinea"
        feFuenteLinea.Properties.AdvancedModeOptions.Label = "Fuente:"
        feFuenteLinea.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        feFuenteLinea.Properties.Appearance.Options.UseFont = True
        feFuenteLinea.Properties.AutoHeight = False
        feFuenteLinea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        feFuenteLinea.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        feFuenteLinea.Size = New Size(295, 36)
        feFuenteLinea.TabIndex = 83
        '
        'seTamaño
        '
        seTamaño.EditValue = New [Decimal](New Integer() {8, 0, 0, 0})
        seTamaño.Location = New Point(1244, 15)
        seTamaño.Name = "seTamaño"
        seTamaño.Properties.AccessibleName = "Entero"
        seTamaño.Properties.AdvancedModeOptions.Label = "Tamaño:"
        seTamaño.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        seTamaño.Properties.Appearance.Options.UseFont = True
        seTamaño.Properties.AutoHeight = False
        seTamaño.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seTamaño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        seTamaño.Size = New Size(81, 36)
        seTamaño.TabIndex = 84
        '
        'NavigationAltasRef
        '
        NavigationAltasRef.Controls.Add(NavigationPage9)
        NavigationAltasRef.Controls.Add(NavigationPage10)
        NavigationAltasRef.Dock = DockStyle.Top
        NavigationAltasRef.Location = New Point(160, 232)
        NavigationAltasRef.Name = "NavigationAltasRef"
        NavigationAltasRef.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {NavigationPage9, NavigationPage10})
        NavigationAltasRef.SelectedPage = NavigationPage9
        NavigationAltasRef.Size = New Size(1768, 180)
        NavigationAltasRef.TabIndex = 1618
        NavigationAltasRef.Text = "NavigationFrame1"
        NavigationAltasRef.TransitionAnimationProperties.FrameCount = 10
        NavigationAltasRef.TransitionAnimationProperties.FrameInterval = 5
        '
        'NavigationPage9
        '
        NavigationPage9.Caption = "NavigationPage9"
        NavigationPage9.Controls.Add(PanelControl2)
        NavigationPage9.Name = "NavigationPage9"
        NavigationPage9.Size = New Size(1768, 180)
        '
        'PanelControl2
        '
        PanelControl2.Controls.Add(txtInfoDomicilio)
        PanelControl2.Controls.Add(txtEnvio)
        PanelControl2.Controls.Add(txtRecogida)
        PanelControl2.Controls.Add(txtInfoBanco)
        PanelControl2.Controls.Add(txtNumeroAux)
        PanelControl2.Controls.Add(dtFechaAux)
        PanelControl2.Controls.Add(txtSuDocumento)
        PanelControl2.Controls.Add(btnTransporte)
        PanelControl2.Controls.Add(txtHora)
        PanelControl2.Controls.Add(sluePreparadoPor)
        PanelControl2.Controls.Add(txtHoraPrep)
        PanelControl2.Controls.Add(cmdAnularBanco)
        PanelControl2.Controls.Add(btnBanco)
        PanelControl2.Controls.Add(btnDomicilios)
        PanelControl2.Controls.Add(txtCif)
        PanelControl2.Controls.Add(txtCodigo)
        PanelControl2.Controls.Add(LabelControl5)
        PanelControl2.Controls.Add(btnRepre)
        PanelControl2.Controls.Add(TextEdit1)
        PanelControl2.Controls.Add(btnFormaPago)
        PanelControl2.Controls.Add(ComboBoxEdit1)
        PanelControl2.Controls.Add(LabelControl7)
        PanelControl2.Controls.Add(slueIdBanco)
        PanelControl2.Controls.Add(slueFormaPago)
        PanelControl2.Controls.Add(TextEdit2)
        PanelControl2.Controls.Add(slueTransportistaRec)
        PanelControl2.Controls.Add(slueRepresentante)
        PanelControl2.Controls.Add(slueDomiEnvio)
        PanelControl2.Controls.Add(slueTransportista)
        PanelControl2.Controls.Add(cboGrupoDoc)
        PanelControl2.Controls.Add(txtSolicitadoPor)
        PanelControl2.Controls.Add(txtRealizadoPor)
        PanelControl2.Controls.Add(slueBancoCobro)
        PanelControl2.Dock = DockStyle.Fill
        PanelControl2.Location = New Point(0, 0)
        PanelControl2.Name = "PanelControl2"
        PanelControl2.Size = New Size(1768, 180)
        PanelControl2.TabIndex = 1712
        '
        'txtInfoDomicilio
        '
        txtInfoDomicilio.EditValue = ""
        txtInfoDomicilio.EnterMoveNextControl = True
        txtInfoDomicilio.Location = New Point(2, 5)
        txtInfoDomicilio.Name = "txtInfoDomicilio"
        txtInfoDomicilio.Properties.AccessibleDescription = "BORRAR TEXTO"
        txtInfoDomicilio.Properties.AccessibleName = ""
        txtInfoDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio / Concejalía:"
        txtInfoDomicilio.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        txtInfoDomicilio.Properties.Appearance.Options.UseFont = True
        txtInfoDomicilio.Properties.AutoHeight = False
        txtInfoDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtInfoDomicilio.Size = New Size(238, 36)
        txtInfoDomicilio.TabIndex = 1758
        txtInfoDomicilio.Tag = "strDomicilio"
        txtInfoDomicilio.ToolTipTitle = "Domicilio"
        '
        'txtEnvio
        '
        txtEnvio.EditValue = ""
        txtEnvio.Location = New Point(663, 5)
        txtEnvio.Name = "txtEnvio"
        txtEnvio.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        txtEnvio.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        txtEnvio.Properties.AdvancedModeOptions.Label = "Dirección de Entrega:"
        txtEnvio.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        txtEnvio.Properties.Appearance.Options.UseFont = True
        txtEnvio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtEnvio.Size = New Size(281, 78)
        txtEnvio.TabIndex = 1830
        txtEnvio.Tag = "strEnvio"
        txtEnvio.ToolTipTitle = "Envío"
        '
        'txtRecogida
        '
        txtRecogida.EditValue = ""
        txtRecogida.Location = New Point(663, 89)
        txtRecogida.Name = "txtRecogida"
        txtRecogida.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        txtRecogida.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        txtRecogida.Properties.AdvancedModeOptions.Label = "Dirección de Recogida:"
        txtRecogida.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        txtRecogida.Properties.Appearance.Options.UseFont = True
        txtRecogida.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtRecogida.Size = New Size(281, 78)
        txtRecogida.TabIndex = 1829
        txtRecogida.Tag = "strRecogida"
        txtRecogida.ToolTipTitle = "Recogida"
        '
        'txtInfoBanco
        '
        txtInfoBanco.EditValue = ""
        txtInfoBanco.Enabled = False
        txtInfoBanco.EnterMoveNextControl = True
        txtInfoBanco.Location = New Point(2, 89)
        txtInfoBanco.Name = "txtInfoBanco"
        txtInfoBanco.Properties.AccessibleDescription = "BORRAR TEXTO"
        txtInfoBanco.Properties.AccessibleName = ""
        txtInfoBanco.Properties.AdvancedModeOptions.Label = "Banco del Cliente:"
        txtInfoBanco.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        txtInfoBanco.Properties.Appearance.Options.UseFont = True
        txtInfoBanco.Properties.AutoHeight = False
        txtInfoBanco.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtInfoBanco.Size = New Size(238, 36)
        txtInfoBanco.TabIndex = 1759
        txtInfoBanco.Tag = ""
        '
        'txtNumeroAux
        '
        txtNumeroAux.EditValue = ""
        txtNumeroAux.EnterMoveNextControl = True
        txtNumeroAux.Location = New Point(432, 89)
        txtNumeroAux.Name = "txtNumeroAux"
        txtNumeroAux.Properties.AdvancedModeOptions.Label = "Número Auxiliar:"
        txtNumeroAux.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        txtNumeroAux.Properties.Appearance.Options.UseFont = True
        txtNumeroAux.Properties.AutoHeight = False
        txtNumeroAux.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtNumeroAux.Properties.UseReadOnlyAppearance = False
        txtNumeroAux.Size = New Size(142, 36)
        txtNumeroAux.TabIndex = 1743
        txtNumeroAux.Tag = "strAux"
        txtNumeroAux.ToolTipTitle = "Número Auxiliar"
        '
        'dtFechaAux
        '
        dtFechaAux.EditValue = ""
        dtFechaAux.EnterMoveNextControl = True
        dtFechaAux.Location = New Point(342, 89)
        dtFechaAux.Name = "dtFechaAux"
        dtFechaAux.Properties.AdvancedModeOptions.Label = "Auxiliar:"
        dtFechaAux.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        dtFechaAux.Properties.Appearance.Options.UseFont = True
        dtFechaAux.Properties.AutoHeight = False
        dtFechaAux.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaAux.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaAux.Properties.DisplayFormat.FormatString = ""
        dtFechaAux.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFechaAux.Properties.EditFormat.FormatString = ""
        dtFechaAux.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFechaAux.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtFechaAux.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtFechaAux.Properties.UseReadOnlyAppearance = False
        dtFechaAux.Size = New Size(84, 36)
        dtFechaAux.TabIndex = 1744
        dtFechaAux.Tag = "fecFecAux"
        dtFechaAux.ToolTipTitle = "Fecha Auxiliar"
        '
        'txtSuDocumento
        '
        txtSuDocumento.EditValue = ""
        txtSuDocumento.EnterMoveNextControl = True
        txtSuDocumento.Location = New Point(1045, 47)
        txtSuDocumento.Name = "txtSuDocumento"
        txtSuDocumento.Properties.AdvancedModeOptions.Label = "Su Nº Documento:"
        txtSuDocumento.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        txtSuDocumento.Properties.Appearance.Options.UseFont = True
        txtSuDocumento.Properties.AutoHeight = False
        txtSuDocumento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtSuDocumento.Properties.UseReadOnlyAppearance = False
        txtSuDocumento.Size = New Size(232, 36)
        txtSuDocumento.TabIndex = 1742
        txtSuDocumento.Tag = "strSuDocumento"
        txtSuDocumento.ToolTipTitle = "Su Nº de Documento"
        '
        'btnTransporte
        '
        btnTransporte.Appearance.Font = New Font("Segoe UI", 9.0!)
        btnTransporte.Appearance.Options.UseFont = True
        btnTransporte.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        btnTransporte.ImageOptions.SvgImage = CType(resources.GetObject("btnTransporte.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnTransporte.ImageOptions.SvgImageSize = New Size(16, 16)
        btnTransporte.Location = New Point(968, 68)
        btnTransporte.Name = "btnTransporte"
        btnTransporte.Size = New Size(25, 36)
        ToolTipTitleItem16.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem16.Text = "Acción:"
        ToolTipItem16.Text = "Actualizar Listado de Transportistas"
        SuperToolTip15.Items.Add(ToolTipTitleItem16)
        SuperToolTip15.Items.Add(ToolTipSeparatorItem16)
        SuperToolTip15.Items.Add(ToolTipItem16)
        btnTransporte.SuperTip = SuperToolTip15
        btnTransporte.TabIndex = 1797
        btnTransporte.Visible = False
        '
        'txtHora
        '
        txtHora.EditValue = ""
        txtHora.Enabled = False
        txtHora.EnterMoveNextControl = True
        txtHora.Location = New Point(1566, 5)
        txtHora.Name = "txtHora"
        txtHora.Properties.AdvancedModeOptions.Label = "Hora:"
        txtHora.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        txtHora.Properties.Appearance.Options.UseFont = True
        txtHora.Properties.Appearance.Options.UseTextOptions = True
        txtHora.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtHora.Properties.AppearanceDisabled.ForeColor = Color.DimGray
        txtHora.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtHora.Properties.AutoHeight = False
        txtHora.Properties.EditFormat.FormatString = "d"
        txtHora.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        txtHora.Properties.Mask.UseMaskAsDisplayFormat = True
        txtHora.Properties.MaskSettings.Set("mask", "t")
        txtHora.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtHora.Size = New Size(48, 36)
        txtHora.TabIndex = 1756
        txtHora.Tag = "Hora"
        txtHora.ToolTipTitle = "Hora Realizado"
        '
        'sluePreparadoPor
        '
        sluePreparadoPor.EditValue = " "
        sluePreparadoPor.Location = New Point(1358, 47)
        sluePreparadoPor.Name = "sluePreparadoPor"
        sluePreparadoPor.Properties.AdvancedModeOptions.Label = "Preparado por"
        sluePreparadoPor.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        sluePreparadoPor.Properties.Appearance.Options.UseFont = True
        sluePreparadoPor.Properties.AutoHeight = False
        sluePreparadoPor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        sluePreparadoPor.Properties.NullText = ""
        sluePreparadoPor.Properties.PopupView = sluePreparadoPorView
        sluePreparadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        sluePreparadoPor.Size = New Size(202, 36)
        sluePreparadoPor.TabIndex = 1777
        sluePreparadoPor.Tag = "strIdOperarioPrep"
        sluePreparadoPor.ToolTipTitle = "Preparado por"
        '
        'sluePreparadoPorView
        '
        sluePreparadoPorView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        sluePreparadoPorView.Name = "sluePreparadoPorView"
        sluePreparadoPorView.OptionsSelection.EnableAppearanceFocusedCell = False
        sluePreparadoPorView.OptionsView.ShowGroupPanel = False
        '
        'txtHoraPrep
        '
        txtHoraPrep.EditValue = ""
        txtHoraPrep.Enabled = False
        txtHoraPrep.EnterMoveNextControl = True
        txtHoraPrep.Location = New Point(1566, 47)
        txtHoraPrep.Name = "txtHoraPrep"
        txtHoraPrep.Properties.AdvancedModeOptions.Label = "Hora:"
        txtHoraPrep.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        txtHoraPrep.Properties.Appearance.Options.UseFont = True
        txtHoraPrep.Properties.Appearance.Options.UseTextOptions = True
        txtHoraPrep.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtHoraPrep.Properties.AppearanceDisabled.ForeColor = Color.DimGray
        txtHoraPrep.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtHoraPrep.Properties.AutoHeight = False
        txtHoraPrep.Properties.EditFormat.FormatString = "d"
        txtHoraPrep.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        txtHoraPrep.Properties.Mask.UseMaskAsDisplayFormat = True
        txtHoraPrep.Properties.MaskSettings.Set("mask", "t")
        txtHoraPrep.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtHoraPrep.Size = New Size(48, 36)
        txtHoraPrep.TabIndex = 1778
        txtHoraPrep.Tag = "HoraPrep"
        txtHoraPrep.ToolTipTitle = "Hora Preparado"
        '
        'cmdAnularBanco
        '
        cmdAnularBanco.Appearance.Font = New Font("Segoe UI", 9.0!)
        cmdAnularBanco.Appearance.Options.UseFont = True
        cmdAnularBanco.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        cmdAnularBanco.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnularBanco.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdAnularBanco.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdAnularBanco.Location = New Point(283, 89)
    End Sub

End Class
