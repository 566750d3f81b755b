Partial Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPedidosProve))
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem31 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem32 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem33 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem34 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem35 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem35 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem36 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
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
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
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
        Me.chkTachado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkTachado.Properties.AutoHeight = False
        Me.chkTachado.Properties.Caption = "Tachado"
        Me.chkTachado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SwitchToggle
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
        Me.chkSubrayado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkSubrayado.Properties.AutoHeight = False
        Me.chkSubrayado.Properties.Caption = "Subrayado"
        Me.chkSubrayado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SwitchToggle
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
        Me.chkItalica.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkItalica.Properties.AutoHeight = False
        Me.chkItalica.Properties.Caption = "Itálica"
        Me.chkItalica.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SwitchToggle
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
        Me.chkNegrita.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkNegrita.Properties.AutoHeight = False
        Me.chkNegrita.Properties.Caption = "Negrita"
        Me.chkNegrita.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SwitchToggle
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
        Me.NavigationAltasRef.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavigationAltasRef.Location = New System.Drawing.Point(160, 232)
        Me.NavigationAltasRef.Name = "NavigationAltasRef"
        Me.NavigationAltasRef.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage9, Me.NavigationPage10})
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
        Me.PanelControl2.Controls.Add(Me.txtInfoDomicilio)
        Me.PanelControl2.Controls.Add(Me.txtEnvio)
        Me.PanelControl2.Controls.Add(Me.txtRecogida)
        Me.PanelControl2.Controls.Add(Me.txtInfoBanco)
        Me.PanelControl2.Controls.Add(Me.txtNumeroAux)
        Me.PanelControl2.Controls.Add(Me.dtFechaAux)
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
        Me.PanelControl2.Controls.Add(Me.txtSolicitadoPor)
        Me.PanelControl2.Controls.Add(Me.slueBancoCobro)
        Me.PanelControl2.Controls.Add(Me.cboGrupoDoc)
        Me.PanelControl2.Controls.Add(Me.txtRealizadoPor)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1768, 180)
        Me.PanelControl2.TabIndex = 1716
        '
        'txtInfoDomicilio
        '
        Me.txtInfoDomicilio.EditValue = ""
        Me.txtInfoDomicilio.EnterMoveNextControl = True
        Me.txtInfoDomicilio.Location = New System.Drawing.Point(2, 5)
        Me.txtInfoDomicilio.Name = "txtInfoDomicilio"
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
        'txtEnvio
        '
        Me.txtEnvio.EditValue = ""
        Me.txtEnvio.Location = New System.Drawing.Point(663, 5)
        Me.txtEnvio.Name = "txtEnvio"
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
        'txtRecogida
        '
        Me.txtRecogida.EditValue = ""
        Me.txtRecogida.Location = New System.Drawing.Point(663, 89)
        Me.txtRecogida.Name = "txtRecogida"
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
        'txtInfoBanco
        '
        Me.txtInfoBanco.EditValue = ""
        Me.txtInfoBanco.Enabled = False
        Me.txtInfoBanco.EnterMoveNextControl = True
        Me.txtInfoBanco.Location = New System.Drawing.Point(2, 89)
        Me.txtInfoBanco.Name = "txtInfoBanco"
        Me.txtInfoBanco.Properties.AccessibleDescription = "BORRAR TEXTO"
        Me.txtInfoBanco.Properties.AccessibleName = ""
        Me.txtInfoBanco.Properties.AdvancedModeOptions.Label = "Banco del Proveedor:"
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
        ToolTipTitleItem31.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem31.Text = "Acción:"
        ToolTipItem31.Text = "Actualizar Listado de Transportistas"
        SuperToolTip18.Items.Add(ToolTipTitleItem31)
        SuperToolTip18.Items.Add(ToolTipSeparatorItem31)
        SuperToolTip18.Items.Add(ToolTipItem31)
        Me.btnTransporte.SuperTip = SuperToolTip18
        Me.btnTransporte.TabIndex = 1797
        Me.btnTransporte.Visible = False
        '
        'txtHora
        '
        Me.txtHora.EditValue = ""
        Me.txtHora.Enabled = False
        Me.txtHora.EnterMoveNextControl = True
        Me.txtHora.Location = New System.Drawing.Point(1253, 5)
        Me.txtHora.Name = "txtHora"
        Me.txtHora.Properties.AdvancedModeOptions.Label = "Hora:"
        Me.txtHora.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtHora.Properties.Appearance.Options.UseFont = True
        Me.txtHora.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHora.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHora.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.txtHora.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtHora.Properties.AutoHeight = False
        Me.txtHora.Properties.EditFormat.FormatString = "d"
        Me.txtHora.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtHora.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtHora.Properties.MaskSettings.Set("mask", "t")
        Me.txtHora.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHora.Size = New System.Drawing.Size(48, 36)
        Me.txtHora.TabIndex = 1756
        Me.txtHora.Tag = "Hora"
        Me.txtHora.ToolTipTitle = "Hora Realizado"
        '
        'sluePreparadoPor
        '
        Me.sluePreparadoPor.EditValue = " "
        Me.sluePreparadoPor.Location = New System.Drawing.Point(1045, 47)
        Me.sluePreparadoPor.Name = "sluePreparadoPor"
        Me.sluePreparadoPor.Properties.AdvancedModeOptions.Label = "Preparado por"
        Me.sluePreparadoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.sluePreparadoPor.Properties.Appearance.Options.UseFont = True
        Me.sluePreparadoPor.Properties.AutoHeight = False
        Me.sluePreparadoPor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sluePreparadoPor.Properties.NullText = ""
        Me.sluePreparadoPor.Properties.PopupView = Me.sluePreparadoPorView
        Me.sluePreparadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.sluePreparadoPor.Size = New System.Drawing.Size(202, 36)
        Me.sluePreparadoPor.TabIndex = 1777
        Me.sluePreparadoPor.Tag = "strIdOperarioPrep"
        Me.sluePreparadoPor.ToolTipTitle = "Preparado por"
        '
        'sluePreparadoPorView
        '
        Me.sluePreparadoPorView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.sluePreparadoPorView.Name = "sluePreparadoPorView"
        Me.sluePreparadoPorView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.sluePreparadoPorView.OptionsView.ShowGroupPanel = False
        '
        'txtHoraPrep
        '
        Me.txtHoraPrep.EditValue = ""
        Me.txtHoraPrep.Enabled = False
        Me.txtHoraPrep.EnterMoveNextControl = True
        Me.txtHoraPrep.Location = New System.Drawing.Point(1253, 47)
        Me.txtHoraPrep.Name = "txtHoraPrep"
        Me.txtHoraPrep.Properties.AdvancedModeOptions.Label = "Hora:"
        Me.txtHoraPrep.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtHoraPrep.Properties.Appearance.Options.UseFont = True
        Me.txtHoraPrep.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHoraPrep.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHoraPrep.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.txtHoraPrep.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtHoraPrep.Properties.AutoHeight = False
        Me.txtHoraPrep.Properties.EditFormat.FormatString = "d"
        Me.txtHoraPrep.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtHoraPrep.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtHoraPrep.Properties.MaskSettings.Set("mask", "t")
        Me.txtHoraPrep.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHoraPrep.Size = New System.Drawing.Size(48, 36)
        Me.txtHoraPrep.TabIndex = 1778
        Me.txtHoraPrep.Tag = "HoraPrep"
        Me.txtHoraPrep.ToolTipTitle = "Hora Preparado"
        '
        'cmdAnularBanco
        '
        Me.cmdAnularBanco.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdAnularBanco.Appearance.Options.UseFont = True
        Me.cmdAnularBanco.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdAnularBanco.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnularBanco.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAnularBanco.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAnularBanco.Location = New System.Drawing.Point(283, 89)
        Me.cmdAnularBanco.Name = "cmdAnularBanco"
        Me.cmdAnularBanco.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem32.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem32.Text = "Acción:"
        ToolTipItem32.Text = "Anular Banco"
        SuperToolTip19.Items.Add(ToolTipTitleItem32)
        SuperToolTip19.Items.Add(ToolTipSeparatorItem32)
        SuperToolTip19.Items.Add(ToolTipItem32)
        Me.cmdAnularBanco.SuperTip = SuperToolTip19
        Me.cmdAnularBanco.TabIndex = 1798
        Me.cmdAnularBanco.Visible = False
        '
        'btnBanco
        '
        Me.btnBanco.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnBanco.Appearance.Options.UseFont = True
        Me.btnBanco.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBanco.ImageOptions.SvgImage = CType(resources.GetObject("btnBanco.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnBanco.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnBanco.Location = New System.Drawing.Point(258, 89)
        Me.btnBanco.Name = "btnBanco"
        Me.btnBanco.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem33.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem33.Text = "Acción:"
        ToolTipItem33.Text = "Dar de Alta un Banco"
        SuperToolTip20.Items.Add(ToolTipTitleItem33)
        SuperToolTip20.Items.Add(ToolTipSeparatorItem33)
        SuperToolTip20.Items.Add(ToolTipItem33)
        Me.btnBanco.SuperTip = SuperToolTip20
        Me.btnBanco.TabIndex = 1795
        Me.btnBanco.Visible = False
        '
        'btnDomicilios
        '
        Me.btnDomicilios.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnDomicilios.Appearance.Options.UseFont = True
        Me.btnDomicilios.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDomicilios.ImageOptions.SvgImage = CType(resources.GetObject("btnDomicilios.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDomicilios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnDomicilios.Location = New System.Drawing.Point(258, 5)
        Me.btnDomicilios.Name = "btnDomicilios"
        Me.btnDomicilios.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem34.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem34.Text = "Acción:"
        ToolTipItem34.Text = "Dar de Alta un Domicilio"
        SuperToolTip21.Items.Add(ToolTipTitleItem34)
        SuperToolTip21.Items.Add(ToolTipSeparatorItem34)
        SuperToolTip21.Items.Add(ToolTipItem34)
        Me.btnDomicilios.SuperTip = SuperToolTip21
        Me.btnDomicilios.TabIndex = 1794
        Me.btnDomicilios.Visible = False
        '
        'txtCif
        '
        Me.txtCif.EditValue = ""
        Me.txtCif.Enabled = False
        Me.txtCif.EnterMoveNextControl = True
        Me.txtCif.Location = New System.Drawing.Point(342, 47)
        Me.txtCif.Name = "txtCif"
        Me.txtCif.Properties.AdvancedModeOptions.Label = "CIF:"
        Me.txtCif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCif.Properties.Appearance.Options.UseFont = True
        Me.txtCif.Properties.AutoHeight = False
        Me.txtCif.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCif.Size = New System.Drawing.Size(114, 36)
        Me.txtCif.TabIndex = 1230
        Me.txtCif.Tag = "strNifCif"
        Me.txtCif.ToolTipTitle = "C.I.F."
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = ""
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(461, 47)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.AdvancedModeOptions.Label = "Código Proveedor:"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodigo.Size = New System.Drawing.Size(113, 36)
        Me.txtCodigo.TabIndex = 1228
        Me.txtCodigo.Tag = "numCdProvedor"
        Me.txtCodigo.ToolTipTitle = "Código"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(1317, 246)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl5.TabIndex = 1252
        Me.LabelControl5.Text = "Días de Pago"
        '
        'btnRepre
        '
        Me.btnRepre.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnRepre.Appearance.Options.UseFont = True
        Me.btnRepre.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRepre.ImageOptions.SvgImage = CType(resources.GetObject("btnRepre.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRepre.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRepre.Location = New System.Drawing.Point(574, 5)
        Me.btnRepre.Name = "btnRepre"
        Me.btnRepre.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem35.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage9"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem35.Text = "Acción:"
        ToolTipItem35.Text = "Actualizar Listado de Comerciales"
        SuperToolTip22.Items.Add(ToolTipTitleItem35)
        SuperToolTip22.Items.Add(ToolTipSeparatorItem35)
        SuperToolTip22.Items.Add(ToolTipItem35)
        Me.btnRepre.SuperTip = SuperToolTip22
        Me.btnRepre.TabIndex = 1796
        Me.btnRepre.Visible = False
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = ""
        Me.TextEdit1.EnterMoveNextControl = True
        Me.TextEdit1.Location = New System.Drawing.Point(1436, 241)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.TextEdit1.Properties.Appearance.Options.UseBorderColor = True
        Me.TextEdit1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEdit1.Size = New System.Drawing.Size(37, 22)
        Me.TextEdit1.TabIndex = 1250
        Me.TextEdit1.Tag = ""
        Me.TextEdit1.ToolTipTitle = "Día 2 de Pago"
        '
        'btnFormaPago
        '
        Me.btnFormaPago.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFormaPago.Appearance.Options.UseFont = True
        Me.btnFormaPago.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFormaPago.ImageOptions.SvgImage = CType(resources.GetObject("btnFormaPago.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFormaPago.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnFormaPago.Location = New System.Drawing.Point(258, 47)
        Me.btnFormaPago.Name = "btnFormaPago"
        Me.btnFormaPago.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem36.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage10"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem36.Text = "Acción:"
        ToolTipItem36.Text = "Dar de Alta una Forma de Pago"
        SuperToolTip23.Items.Add(ToolTipTitleItem36)
        SuperToolTip23.Items.Add(ToolTipSeparatorItem36)
        SuperToolTip23.Items.Add(ToolTipItem36)
        Me.btnFormaPago.SuperTip = SuperToolTip23
        Me.btnFormaPago.TabIndex = 1793
        Me.btnFormaPago.Visible = False
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.EditValue = ""
        Me.ComboBoxEdit1.EnterMoveNextControl = True
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(1391, 270)
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBoxEdit1.Properties.Appearance.Options.UseBorderColor = True
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(106, 22)
        Me.ComboBoxEdit1.TabIndex = 1248
        Me.ComboBoxEdit1.Tag = ""
        Me.ComboBoxEdit1.ToolTipTitle = "Mes de no Pago"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.Location = New System.Drawing.Point(1312, 277)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl9.TabIndex = 1251
        Me.LabelControl9.Text = "Mes NO Pago"
        '
    End Sub
End Class
