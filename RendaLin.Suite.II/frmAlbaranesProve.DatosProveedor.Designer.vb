Partial Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlbaranesProve))
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem24 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem25 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem26 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem27 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem28 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem29 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        LabelControl63.Text = "¡NOTA! - Los Precios Especiales ANULAN los Importes Reales del Documento."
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
        NavigationPage17.Size = New System.Drawing.Size(1768, 65)
        LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl8.Appearance.Options.UseFont = True
        LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl8.Location = New System.Drawing.Point(22, 22)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New System.Drawing.Size(373, 21)
        LabelControl8.TabIndex = 2288
        LabelControl8.Text = "FORMATO CELDA DE LA COLUMNA DESCRIPCIÓN"
        '
        'chkTachado
        '
        chkTachado.Location = New System.Drawing.Point(806, 17)
        chkTachado.Name = "chkTachado"
        chkTachado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkTachado.Properties.Appearance.Options.UseFont = True
        chkTachado.Properties.Appearance.Options.UseTextOptions = True
        chkTachado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkTachado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkTachado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        chkTachado.Properties.AutoHeight = False
        chkTachado.Properties.Caption = "Tachado"
        chkTachado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkTachado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkTachado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkTachado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        chkTachado.Size = New System.Drawing.Size(78, 31)
        chkTachado.TabIndex = 2287
        chkTachado.Tag = ""
        '
        'chkSubrayado
        '
        chkSubrayado.Location = New System.Drawing.Point(688, 17)
        chkSubrayado.Name = "chkSubrayado"
        chkSubrayado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkSubrayado.Properties.Appearance.Options.UseFont = True
        chkSubrayado.Properties.Appearance.Options.UseTextOptions = True
        chkSubrayado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkSubrayado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkSubrayado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        chkSubrayado.Properties.AutoHeight = False
        chkSubrayado.Properties.Caption = "Subrayado"
        chkSubrayado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkSubrayado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkSubrayado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkSubrayado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        chkSubrayado.Size = New System.Drawing.Size(94, 31)
        chkSubrayado.TabIndex = 2286
        chkSubrayado.Tag = ""
        '
        'chkItalica
        '
        chkItalica.Location = New System.Drawing.Point(599, 17)
        chkItalica.Name = "chkItalica"
        chkItalica.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkItalica.Properties.Appearance.Options.UseFont = True
        chkItalica.Properties.Appearance.Options.UseTextOptions = True
        chkItalica.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkItalica.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkItalica.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        chkItalica.Properties.AutoHeight = False
        chkItalica.Properties.Caption = "Itálica"
        chkItalica.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkItalica.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkItalica.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkItalica.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        chkItalica.Size = New System.Drawing.Size(65, 31)
        chkItalica.TabIndex = 2285
        chkItalica.Tag = ""
        '
        'chkNegrita
        '
        chkNegrita.Location = New System.Drawing.Point(505, 17)
        chkNegrita.Name = "chkNegrita"
        chkNegrita.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkNegrita.Properties.Appearance.Options.UseFont = True
        chkNegrita.Properties.Appearance.Options.UseTextOptions = True
        chkNegrita.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkNegrita.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkNegrita.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        chkNegrita.Properties.AutoHeight = False
        chkNegrita.Properties.Caption = "Negrita"
        chkNegrita.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkNegrita.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkNegrita.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkNegrita.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        chkNegrita.Size = New System.Drawing.Size(70, 31)
        chkNegrita.TabIndex = 2284
        chkNegrita.Tag = ""
        '
        'ColorFondo
        '
        ColorFondo.EditValue = System.Drawing.Color.White
        ColorFondo.Location = New System.Drawing.Point(1471, 15)
        ColorFondo.Name = "ColorFondo"
        ColorFondo.Properties.AdvancedModeOptions.Label = "Fondo:"
        ColorFondo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ColorFondo.Properties.Appearance.Options.UseFont = True
        ColorFondo.Properties.AutoHeight = False
        ColorFondo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ColorFondo.Properties.NullColor = System.Drawing.Color.Empty
        ColorFondo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        ColorFondo.Size = New System.Drawing.Size(134, 36)
        ColorFondo.TabIndex = 1701
        '
        'cmdGuardarFuente
        '
        cmdGuardarFuente.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdGuardarFuente.Appearance.Options.UseFont = True
        cmdGuardarFuente.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        cmdGuardarFuente.AppearanceHovered.Options.UseFont = True
        cmdGuardarFuente.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        cmdGuardarFuente.AppearancePressed.Options.UseFont = True
        cmdGuardarFuente.ImageOptions.SvgImage = CType(resources.GetObject("cmdGuardarFuente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdGuardarFuente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdGuardarFuente.Location = New System.Drawing.Point(1611, 10)
        cmdGuardarFuente.Name = "cmdGuardarFuente"
        cmdGuardarFuente.Size = New System.Drawing.Size(74, 45)
        cmdGuardarFuente.TabIndex = 1142
        cmdGuardarFuente.Text = "Aceptar"
        '
        'ColorFuente
        '
        ColorFuente.EditValue = System.Drawing.Color.Black
        ColorFuente.Location = New System.Drawing.Point(1331, 15)
        ColorFuente.Name = "ColorFuente"
        ColorFuente.Properties.AdvancedModeOptions.Label = "Fuente:"
        ColorFuente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ColorFuente.Properties.Appearance.Options.UseFont = True
        ColorFuente.Properties.AutoHeight = False
        ColorFuente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ColorFuente.Properties.NullColor = System.Drawing.Color.Empty
        ColorFuente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        ColorFuente.Size = New System.Drawing.Size(134, 36)
        ColorFuente.TabIndex = 1144
        '
        'feFuenteLinea
        '
        feFuenteLinea.Location = New System.Drawing.Point(943, 15)
        feFuenteLinea.Name = "feFuenteLinea"
        feFuenteLinea.Properties.AdvancedModeOptions.Label = "Fuente:"
        feFuenteLinea.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        feFuenteLinea.Properties.Appearance.Options.UseFont = True
        feFuenteLinea.Properties.AutoHeight = False
        feFuenteLinea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        feFuenteLinea.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        feFuenteLinea.Size = New System.Drawing.Size(295, 36)
        feFuenteLinea.TabIndex = 83
        '
        'seTamaño
        '
        seTamaño.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        seTamaño.Location = New System.Drawing.Point(1244, 15)
        seTamaño.Name = "seTamaño"
        seTamaño.Properties.AccessibleName = "Entero"
        seTamaño.Properties.AdvancedModeOptions.Label = "Tamaño:"
        seTamaño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seTamaño.Properties.Appearance.Options.UseFont = True
        seTamaño.Properties.AutoHeight = False
        seTamaño.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seTamaño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        seTamaño.Size = New System.Drawing.Size(81, 36)
        seTamaño.TabIndex = 84
        '
        'NavigationAltasRef
        '
        NavigationAltasRef.Controls.Add(NavigationPage9)
        NavigationAltasRef.Controls.Add(NavigationPage10)
        NavigationAltasRef.Dock = System.Windows.Forms.DockStyle.Top
        NavigationAltasRef.Location = New System.Drawing.Point(160, 232)
        NavigationAltasRef.Name = "NavigationAltasRef"
        NavigationAltasRef.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {NavigationPage9, NavigationPage10})
        NavigationAltasRef.SelectedPage = NavigationPage9
        NavigationAltasRef.Size = New System.Drawing.Size(1768, 180)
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
        NavigationPage9.Size = New System.Drawing.Size(1768, 180)
        '
        'PanelControl2
        '
        PanelControl2.Controls.Add(txtInfoDomicilio)
        PanelControl2.Controls.Add(txtEnvio)
        PanelControl2.Controls.Add(txtRecogida)
        PanelControl2.Controls.Add(txtInfoBanco)
        PanelControl2.Controls.Add(txtNumeroAux)
        PanelControl2.Controls.Add(dtFechaAux)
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
        PanelControl2.Controls.Add(LabelControl9)
        PanelControl2.Controls.Add(slueIdBanco)
        PanelControl2.Controls.Add(slueFormaPago)
        PanelControl2.Controls.Add(TextEdit2)
        PanelControl2.Controls.Add(slueTransportistaRec)
        PanelControl2.Controls.Add(slueRepresentante)
        PanelControl2.Controls.Add(slueDomiEnvio)
        PanelControl2.Controls.Add(slueTransportista)
        PanelControl2.Controls.Add(txtSolicitadoPor)
        PanelControl2.Controls.Add(slueBancoCobro)
        PanelControl2.Controls.Add(cboGrupoDoc)
        PanelControl2.Controls.Add(txtRealizadoPor)
        PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        PanelControl2.Location = New System.Drawing.Point(0, 0)
        PanelControl2.Name = "PanelControl2"
        PanelControl2.Size = New System.Drawing.Size(1768, 180)
        PanelControl2.TabIndex = 1715
        '
        'txtInfoDomicilio
        '
        txtInfoDomicilio.EditValue = ""
        txtInfoDomicilio.EnterMoveNextControl = True
        txtInfoDomicilio.Location = New System.Drawing.Point(2, 5)
        txtInfoDomicilio.Name = "txtInfoDomicilio"
        txtInfoDomicilio.Properties.AccessibleDescription = "BORRAR TEXTO"
        txtInfoDomicilio.Properties.AccessibleName = ""
        txtInfoDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio / Concejalía:"
        txtInfoDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtInfoDomicilio.Properties.Appearance.Options.UseFont = True
        txtInfoDomicilio.Properties.AutoHeight = False
        txtInfoDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtInfoDomicilio.Size = New System.Drawing.Size(238, 36)
        txtInfoDomicilio.TabIndex = 1758
        txtInfoDomicilio.Tag = "strDomicilio"
        txtInfoDomicilio.ToolTipTitle = "Domicilio"
        '
        'txtEnvio
        '
        txtEnvio.EditValue = ""
        txtEnvio.Location = New System.Drawing.Point(663, 5)
        txtEnvio.Name = "txtEnvio"
        txtEnvio.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        txtEnvio.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        txtEnvio.Properties.AdvancedModeOptions.Label = "Dirección de Entrega:"
        txtEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtEnvio.Properties.Appearance.Options.UseFont = True
        txtEnvio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtEnvio.Size = New System.Drawing.Size(281, 78)
        txtEnvio.TabIndex = 1830
        txtEnvio.Tag = "strEnvio"
        txtEnvio.ToolTipTitle = "Envío"
        '
        'txtRecogida
        '
        txtRecogida.EditValue = ""
        txtRecogida.Location = New System.Drawing.Point(663, 89)
        txtRecogida.Name = "txtRecogida"
        txtRecogida.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        txtRecogida.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        txtRecogida.Properties.AdvancedModeOptions.Label = "Dirección de Recogida:"
        txtRecogida.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtRecogida.Properties.Appearance.Options.UseFont = True
        txtRecogida.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtRecogida.Size = New System.Drawing.Size(281, 78)
        txtRecogida.TabIndex = 1829
        txtRecogida.Tag = "strRecogida"
        txtRecogida.ToolTipTitle = "Recogida"
        '
        'txtInfoBanco
        '
        txtInfoBanco.EditValue = ""
        txtInfoBanco.Enabled = False
        txtInfoBanco.EnterMoveNextControl = True
        txtInfoBanco.Location = New System.Drawing.Point(2, 89)
        txtInfoBanco.Name = "txtInfoBanco"
        txtInfoBanco.Properties.AccessibleDescription = "BORRAR TEXTO"
        txtInfoBanco.Properties.AccessibleName = ""
        txtInfoBanco.Properties.AdvancedModeOptions.Label = "Banco del Proveedor:"
        txtInfoBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtInfoBanco.Properties.Appearance.Options.UseFont = True
        txtInfoBanco.Properties.AutoHeight = False
        txtInfoBanco.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtInfoBanco.Size = New System.Drawing.Size(238, 36)
        txtInfoBanco.TabIndex = 1759
        txtInfoBanco.Tag = ""
        '
        'txtNumeroAux
        '
        txtNumeroAux.EditValue = ""
        txtNumeroAux.EnterMoveNextControl = True
        txtNumeroAux.Location = New System.Drawing.Point(432, 89)
        txtNumeroAux.Name = "txtNumeroAux"
        txtNumeroAux.Properties.AdvancedModeOptions.Label = "Número Auxiliar:"
        txtNumeroAux.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtNumeroAux.Properties.Appearance.Options.UseFont = True
        txtNumeroAux.Properties.AutoHeight = False
        txtNumeroAux.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtNumeroAux.Properties.UseReadOnlyAppearance = False
        txtNumeroAux.Size = New System.Drawing.Size(142, 36)
        txtNumeroAux.TabIndex = 1743
        txtNumeroAux.Tag = "strAux"
        txtNumeroAux.ToolTipTitle = "Número Auxiliar"
        '
        'dtFechaAux
        '
        dtFechaAux.EditValue = ""
        dtFechaAux.EnterMoveNextControl = True
        dtFechaAux.Location = New System.Drawing.Point(342, 89)
        dtFechaAux.Name = "dtFechaAux"
        dtFechaAux.Properties.AdvancedModeOptions.Label = "Auxiliar:"
        dtFechaAux.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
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
        dtFechaAux.Size = New System.Drawing.Size(84, 36)
        dtFechaAux.TabIndex = 1744
        dtFechaAux.Tag = "fecFecAux"
        dtFechaAux.ToolTipTitle = "Fecha Auxiliar"
        '
        'btnTransporte
        '
        btnTransporte.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        btnTransporte.Appearance.Options.UseFont = True
        btnTransporte.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        btnTransporte.ImageOptions.SvgImage = CType(resources.GetObject("btnTransporte.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnTransporte.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnTransporte.Location = New System.Drawing.Point(968, 68)
        btnTransporte.Name = "btnTransporte"
        btnTransporte.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem24.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem24.Text = "Acción:"
        ToolTipItem24.Text = "Actualizar Listado de Transportistas"
        SuperToolTip15.Items.Add(ToolTipTitleItem24)
        SuperToolTip15.Items.Add(ToolTipSeparatorItem24)
        SuperToolTip15.Items.Add(ToolTipItem24)
        btnTransporte.SuperTip = SuperToolTip15
        btnTransporte.TabIndex = 1797
        btnTransporte.Visible = False
        '
        'txtHora
        '
        txtHora.EditValue = ""
        txtHora.Enabled = False
        txtHora.EnterMoveNextControl = True
        txtHora.Location = New System.Drawing.Point(1253, 5)
        txtHora.Name = "txtHora"
        txtHora.Properties.AdvancedModeOptions.Label = "Hora:"
        txtHora.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtHora.Properties.Appearance.Options.UseFont = True
        txtHora.Properties.Appearance.Options.UseTextOptions = True
        txtHora.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtHora.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        txtHora.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtHora.Properties.AutoHeight = False
        txtHora.Properties.EditFormat.FormatString = "d"
        txtHora.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        txtHora.Properties.Mask.UseMaskAsDisplayFormat = True
        txtHora.Properties.MaskSettings.Set("mask", "t")
        txtHora.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtHora.Size = New System.Drawing.Size(48, 36)
        txtHora.TabIndex = 1756
        txtHora.Tag = "Hora"
        txtHora.ToolTipTitle = "Hora Realizado"
        '
        'sluePreparadoPor
        '
        sluePreparadoPor.EditValue = " "
        sluePreparadoPor.Location = New System.Drawing.Point(1045, 47)
        sluePreparadoPor.Name = "sluePreparadoPor"
        sluePreparadoPor.Properties.AdvancedModeOptions.Label = "Preparado por"
        sluePreparadoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        sluePreparadoPor.Properties.Appearance.Options.UseFont = True
        sluePreparadoPor.Properties.AutoHeight = False
        sluePreparadoPor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        sluePreparadoPor.Properties.NullText = ""
        sluePreparadoPor.Properties.PopupView = sluePreparadoPorView
        sluePreparadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        sluePreparadoPor.Size = New System.Drawing.Size(202, 36)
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
        txtHoraPrep.Location = New System.Drawing.Point(1253, 47)
        txtHoraPrep.Name = "txtHoraPrep"
        txtHoraPrep.Properties.AdvancedModeOptions.Label = "Hora:"
        txtHoraPrep.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtHoraPrep.Properties.Appearance.Options.UseFont = True
        txtHoraPrep.Properties.Appearance.Options.UseTextOptions = True
        txtHoraPrep.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtHoraPrep.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        txtHoraPrep.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtHoraPrep.Properties.AutoHeight = False
        txtHoraPrep.Properties.EditFormat.FormatString = "d"
        txtHoraPrep.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        txtHoraPrep.Properties.Mask.UseMaskAsDisplayFormat = True
        txtHoraPrep.Properties.MaskSettings.Set("mask", "t")
        txtHoraPrep.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtHoraPrep.Size = New System.Drawing.Size(48, 36)
        txtHoraPrep.TabIndex = 1778
        txtHoraPrep.Tag = "HoraPrep"
        txtHoraPrep.ToolTipTitle = "Hora Preparado"
        '
        'cmdAnularBanco
        '
        cmdAnularBanco.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        cmdAnularBanco.Appearance.Options.UseFont = True
        cmdAnularBanco.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        cmdAnularBanco.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnularBanco.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdAnularBanco.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdAnularBanco.Location = New System.Drawing.Point(283, 89)
        cmdAnularBanco.Name = "cmdAnularBanco"
        cmdAnularBanco.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem25.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem25.Text = "Acción:"
        ToolTipItem25.Text = "Anular Banco"
        SuperToolTip16.Items.Add(ToolTipTitleItem25)
        SuperToolTip16.Items.Add(ToolTipSeparatorItem25)
        SuperToolTip16.Items.Add(ToolTipItem25)
        cmdAnularBanco.SuperTip = SuperToolTip16
        cmdAnularBanco.TabIndex = 1798
        cmdAnularBanco.Visible = False
        '
        'btnBanco
        '
        btnBanco.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        btnBanco.Appearance.Options.UseFont = True
        btnBanco.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        btnBanco.ImageOptions.SvgImage = CType(resources.GetObject("btnBanco.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnBanco.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnBanco.Location = New System.Drawing.Point(258, 89)
        btnBanco.Name = "btnBanco"
        btnBanco.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem26.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem26.Text = "Acción:"
        ToolTipItem26.Text = "Dar de Alta un Banco"
        SuperToolTip17.Items.Add(ToolTipTitleItem26)
        SuperToolTip17.Items.Add(ToolTipSeparatorItem26)
        SuperToolTip17.Items.Add(ToolTipItem26)
        btnBanco.SuperTip = SuperToolTip17
        btnBanco.TabIndex = 1795
        btnBanco.Visible = False
        '
        'btnDomicilios
        '
        btnDomicilios.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        btnDomicilios.Appearance.Options.UseFont = True
        btnDomicilios.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        btnDomicilios.ImageOptions.SvgImage = CType(resources.GetObject("btnDomicilios.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnDomicilios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnDomicilios.Location = New System.Drawing.Point(258, 5)
        btnDomicilios.Name = "btnDomicilios"
        btnDomicilios.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem27.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem27.Text = "Acción:"
        ToolTipItem27.Text = "Dar de Alta un Domicilio"
        SuperToolTip18.Items.Add(ToolTipTitleItem27)
        SuperToolTip18.Items.Add(ToolTipSeparatorItem27)
        SuperToolTip18.Items.Add(ToolTipItem27)
        btnDomicilios.SuperTip = SuperToolTip18
        btnDomicilios.TabIndex = 1794
        btnDomicilios.Visible = False
        '
        'txtCif
        '
        txtCif.EditValue = ""
        txtCif.Enabled = False
        txtCif.EnterMoveNextControl = True
        txtCif.Location = New System.Drawing.Point(342, 47)
        txtCif.Name = "txtCif"
        txtCif.Properties.AdvancedModeOptions.Label = "CIF:"
        txtCif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCif.Properties.Appearance.Options.UseFont = True
        txtCif.Properties.AutoHeight = False
        txtCif.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCif.Size = New System.Drawing.Size(114, 36)
        txtCif.TabIndex = 1230
        txtCif.Tag = "strNifCif"
        txtCif.ToolTipTitle = "C.I.F."
        '
        'txtCodigo
        '
        txtCodigo.EditValue = ""
        txtCodigo.Enabled = False
        txtCodigo.EnterMoveNextControl = True
        txtCodigo.Location = New System.Drawing.Point(461, 47)
        txtCodigo.Name = "txtCodigo"
        txtCodigo.Properties.AccessibleName = "Entero"
        txtCodigo.Properties.AdvancedModeOptions.Label = "Código Proveedor:"
        txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCodigo.Properties.Appearance.Options.UseFont = True
        txtCodigo.Properties.AutoHeight = False
        txtCodigo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtCodigo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCodigo.Size = New System.Drawing.Size(113, 36)
        txtCodigo.TabIndex = 1228
        txtCodigo.Tag = "numCdProvedor"
        txtCodigo.ToolTipTitle = "Código"
        '
        'LabelControl5
        '
        LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        LabelControl5.Appearance.ForeColor = System.Drawing.Color.DimGray
        LabelControl5.Appearance.Options.UseBackColor = True
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.Appearance.Options.UseForeColor = True
        LabelControl5.Location = New System.Drawing.Point(1317, 246)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New System.Drawing.Size(67, 13)
        LabelControl5.TabIndex = 1252
        LabelControl5.Text = "Días de Pago"
        '
        'btnRepre
        '
        btnRepre.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        btnRepre.Appearance.Options.UseFont = True
        btnRepre.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        btnRepre.ImageOptions.SvgImage = CType(resources.GetObject("btnRepre.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnRepre.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnRepre.Location = New System.Drawing.Point(574, 5)
        btnRepre.Name = "btnRepre"
        btnRepre.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem28.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage9"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem28.Text = "Acción:"
        ToolTipItem28.Text = "Actualizar Listado de Comerciales"
        SuperToolTip19.Items.Add(ToolTipTitleItem28)
        SuperToolTip19.Items.Add(ToolTipSeparatorItem28)
        SuperToolTip19.Items.Add(ToolTipItem28)
        btnRepre.SuperTip = SuperToolTip19
        btnRepre.TabIndex = 1796
        btnRepre.Visible = False
        '
        'TextEdit1
        '
        TextEdit1.EditValue = ""
        TextEdit1.EnterMoveNextControl = True
        TextEdit1.Location = New System.Drawing.Point(1436, 241)
        TextEdit1.Name = "TextEdit1"
        TextEdit1.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        TextEdit1.Properties.Appearance.Options.UseBorderColor = True
        TextEdit1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        TextEdit1.Size = New System.Drawing.Size(37, 22)
        TextEdit1.TabIndex = 1250
        TextEdit1.Tag = ""
        TextEdit1.ToolTipTitle = "Día 2 de Pago"
        '
        'btnFormaPago
        '
        btnFormaPago.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        btnFormaPago.Appearance.Options.UseFont = True
        btnFormaPago.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        btnFormaPago.ImageOptions.SvgImage = CType(resources.GetObject("btnFormaPago.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnFormaPago.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnFormaPago.Location = New System.Drawing.Point(258, 47)
        btnFormaPago.Name = "btnFormaPago"
        btnFormaPago.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem29.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage10"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem29.Text = "Acción:"
        ToolTipItem29.Text = "Dar de Alta una Forma de Pago"
        SuperToolTip20.Items.Add(ToolTipTitleItem29)
        SuperToolTip20.Items.Add(ToolTipSeparatorItem29)
        SuperToolTip20.Items.Add(ToolTipItem29)
        btnFormaPago.SuperTip = SuperToolTip20
        btnFormaPago.TabIndex = 1793
        btnFormaPago.Visible = False
        '
        'ComboBoxEdit1
        '
        ComboBoxEdit1.EditValue = ""
        ComboBoxEdit1.EnterMoveNextControl = True
        ComboBoxEdit1.Location = New System.Drawing.Point(1391, 270)
        ComboBoxEdit1.Name = "ComboBoxEdit1"
        ComboBoxEdit1.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        ComboBoxEdit1.Properties.Appearance.Options.UseBorderColor = True
        ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboBoxEdit1.Size = New System.Drawing.Size(106, 22)
        ComboBoxEdit1.TabIndex = 1248
        ComboBoxEdit1.Tag = ""
        ComboBoxEdit1.ToolTipTitle = "Mes de no Pago"
        '
        'LabelControl9
        '
        LabelControl9.Appearance.BackColor = System.Drawing.Color.White
        LabelControl9.Appearance.ForeColor = System.Drawing.Color.DimGray
        LabelControl9.Appearance.Options.UseBackColor = True
        LabelControl9.Appearance.Options.UseFont = True
        LabelControl9.Appearance.Options.UseForeColor = True
        LabelControl9.Location = New System.Drawing.Point(1312, 277)
    End Sub

End Class
