Partial Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPresupuestosClientes))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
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
        Me.chkItalica.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        Me.chkItalica.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkItalica.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkItalica.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkItalica.Size = New System.Drawing.Size(65, 31)
        Me.chkItalica.TabIndex = 2285
        Me.chkItalica.Tag = ""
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
        Me.chkNegrita.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        Me.chkNegrita.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkNegrita.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkNegrita.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkNegrita.Size = New System.Drawing.Size(70, 31)
        Me.chkNegrita.TabIndex = 2284
        Me.chkNegrita.Tag = ""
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
        Me.NavigationAltasRef.Controls.Add(Me.NavigationPage9)
        Me.NavigationAltasRef.Controls.Add(Me.NavigationPage10)
        Me.NavigationAltasRef.Controls.Add(Me.NavigationPage7)
        Me.NavigationAltasRef.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavigationAltasRef.Location = New System.Drawing.Point(160, 232)
        Me.NavigationAltasRef.Name = "NavigationAltasRef"
        Me.NavigationAltasRef.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage9, Me.NavigationPage10, Me.NavigationPage7})
        Me.NavigationAltasRef.SelectedPage = Me.NavigationPage9
        Me.NavigationAltasRef.Size = New System.Drawing.Size(1778, 180)
        Me.NavigationAltasRef.TabIndex = 1618
        Me.NavigationAltasRef.Text = "NavigationFrame1"
        Me.NavigationAltasRef.TransitionAnimationProperties.FrameCount = 10
        Me.NavigationAltasRef.TransitionAnimationProperties.FrameInterval = 5
        Me.NavigationPage9.Caption = "NavigationPage9"
        Me.NavigationPage9.Controls.Add(Me.PanelControl3)
        Me.NavigationPage9.Name = "NavigationPage9"
        Me.NavigationPage9.Size = New System.Drawing.Size(1778, 180)
        Me.PanelControl3.Controls.Add(Me.txtInfoDomicilio)
        Me.PanelControl3.Controls.Add(Me.txtEnvio)
        Me.PanelControl3.Controls.Add(Me.txtRecogida)
        Me.PanelControl3.Controls.Add(Me.dtFConfirmado)
        Me.PanelControl3.Controls.Add(Me.txtBenefMB)
        Me.PanelControl3.Controls.Add(Me.txtInfoBanco)
        Me.PanelControl3.Controls.Add(Me.txtNumeroAux)
        Me.PanelControl3.Controls.Add(Me.txtSuDocumento)
        Me.PanelControl3.Controls.Add(Me.btnTransporte)
        Me.PanelControl3.Controls.Add(Me.txtHora)
        Me.PanelControl3.Controls.Add(Me.sluePreparadoPor)
        Me.PanelControl3.Controls.Add(Me.txtHoraPrep)
        Me.PanelControl3.Controls.Add(Me.cmdAnularBanco)
        Me.PanelControl3.Controls.Add(Me.btnBanco)
        Me.PanelControl3.Controls.Add(Me.btnDomicilios)
        Me.PanelControl3.Controls.Add(Me.txtCif)
        Me.PanelControl3.Controls.Add(Me.txtCodigo)
        Me.PanelControl3.Controls.Add(Me.LabelControl57)
        Me.PanelControl3.Controls.Add(Me.btnRepre)
        Me.PanelControl3.Controls.Add(Me.btnFormaPago)
        Me.PanelControl3.Controls.Add(Me.LabelControl56)
        Me.PanelControl3.Controls.Add(Me.slueIdBanco)
        Me.PanelControl3.Controls.Add(Me.slueFormaPago)
        Me.PanelControl3.Controls.Add(Me.slueTransportistaRec)
        Me.PanelControl3.Controls.Add(Me.slueRepresentante)
        Me.PanelControl3.Controls.Add(Me.slueDomiEnvio)
        Me.PanelControl3.Controls.Add(Me.slueTransportista)
        Me.PanelControl3.Controls.Add(Me.cboGrupoDoc)
        Me.PanelControl3.Controls.Add(Me.txtSolicitadoPor)
        Me.PanelControl3.Controls.Add(Me.txtRealizadoPor)
        Me.PanelControl3.Controls.Add(Me.slueBancoCobro)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1778, 180)
        Me.PanelControl3.TabIndex = 1614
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
        Me.dtFConfirmado.EditValue = ""
        Me.dtFConfirmado.EnterMoveNextControl = True
        Me.dtFConfirmado.Location = New System.Drawing.Point(342, 47)
        Me.dtFConfirmado.Name = "dtFConfirmado"
        Me.dtFConfirmado.Properties.AdvancedModeOptions.Label = "Confirmado:"
        Me.dtFConfirmado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFConfirmado.Properties.Appearance.Options.UseFont = True
        Me.dtFConfirmado.Properties.AutoHeight = False
        Me.dtFConfirmado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFConfirmado.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFConfirmado.Properties.DisplayFormat.FormatString = ""
        Me.dtFConfirmado.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFConfirmado.Properties.EditFormat.FormatString = ""
        Me.dtFConfirmado.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFConfirmado.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFConfirmado.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFConfirmado.Properties.UseReadOnlyAppearance = False
        Me.dtFConfirmado.Size = New System.Drawing.Size(95, 36)
        Me.dtFConfirmado.TabIndex = 1828
        Me.dtFConfirmado.Tag = "fecFechaConfirmado"
        Me.dtFConfirmado.ToolTipTitle = "Fecha Confirmado"
        Me.txtBenefMB.EditValue = 0
        Me.txtBenefMB.EnterMoveNextControl = True
        Me.txtBenefMB.Location = New System.Drawing.Point(444, 47)
        Me.txtBenefMB.Name = "txtBenefMB"
        Me.txtBenefMB.Properties.AccessibleName = "Precio"
        Me.txtBenefMB.Properties.AdvancedModeOptions.Label = "Beneficio MB:"
        Me.txtBenefMB.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtBenefMB.Properties.Appearance.Options.UseFont = True
        Me.txtBenefMB.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBenefMB.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBenefMB.Properties.AutoHeight = False
        Me.txtBenefMB.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBenefMB.Properties.NullText = "0"
        Me.txtBenefMB.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBenefMB.Size = New System.Drawing.Size(94, 36)
        Me.txtBenefMB.TabIndex = 1802
        Me.txtBenefMB.Tag = "numBenefMB"
        Me.txtInfoBanco.EditValue = ""
        Me.txtInfoBanco.Enabled = False
        Me.txtInfoBanco.EnterMoveNextControl = True
        Me.txtInfoBanco.Location = New System.Drawing.Point(2, 89)
        Me.txtInfoBanco.Name = "txtInfoBanco"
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
        Me.txtNumeroAux.EditValue = ""
        Me.txtNumeroAux.EnterMoveNextControl = True
        Me.txtNumeroAux.Location = New System.Drawing.Point(342, 131)
        Me.txtNumeroAux.Name = "txtNumeroAux"
        Me.txtNumeroAux.Properties.AdvancedModeOptions.Label = "Número Auxiliar:"
        Me.txtNumeroAux.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNumeroAux.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroAux.Properties.AutoHeight = False
        Me.txtNumeroAux.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumeroAux.Properties.UseReadOnlyAppearance = False
        Me.txtNumeroAux.Size = New System.Drawing.Size(232, 36)
        Me.txtNumeroAux.TabIndex = 1743
        Me.txtNumeroAux.Tag = "strAux"
        Me.txtNumeroAux.ToolTipTitle = "Número Auxiliar"
        Me.txtSuDocumento.EditValue = ""
        Me.txtSuDocumento.EnterMoveNextControl = True
        Me.txtSuDocumento.Location = New System.Drawing.Point(1045, 47)
        Me.txtSuDocumento.Name = "txtSuDocumento"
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
        Me.btnTransporte.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTransporte.Appearance.Options.UseFont = True
        Me.btnTransporte.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnTransporte.ImageOptions.SvgImage = CType(resources.GetObject("btnTransporte.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnTransporte.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnTransporte.Location = New System.Drawing.Point(968, 68)
        Me.btnTransporte.Name = "btnTransporte"
        Me.btnTransporte.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.Text = "Actualizar Listado de Transportistas"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnTransporte.SuperTip = SuperToolTip1
        Me.btnTransporte.TabIndex = 1797
        Me.btnTransporte.Visible = False
        Me.txtHora.EditValue = ""
        Me.txtHora.Enabled = False
        Me.txtHora.EnterMoveNextControl = True
        Me.txtHora.Location = New System.Drawing.Point(1566, 5)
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
        Me.sluePreparadoPor.EditValue = " "
        Me.sluePreparadoPor.Location = New System.Drawing.Point(1358, 48)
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
        Me.sluePreparadoPorView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.sluePreparadoPorView.Name = "sluePreparadoPorView"
        Me.sluePreparadoPorView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.sluePreparadoPorView.OptionsView.ShowGroupPanel = False
        Me.txtHoraPrep.EditValue = ""
        Me.txtHoraPrep.Enabled = False
        Me.txtHoraPrep.EnterMoveNextControl = True
        Me.txtHoraPrep.Location = New System.Drawing.Point(1566, 47)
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
        Me.cmdAnularBanco.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdAnularBanco.Appearance.Options.UseFont = True
        Me.cmdAnularBanco.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdAnularBanco.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnularBanco.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAnularBanco.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAnularBanco.Location = New System.Drawing.Point(283, 89)
        Me.cmdAnularBanco.Name = "cmdAnularBanco"
        Me.cmdAnularBanco.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Acción:"
        ToolTipItem2.Text = "Anular Banco"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmdAnularBanco.SuperTip = SuperToolTip2
        Me.cmdAnularBanco.TabIndex = 1798
        Me.cmdAnularBanco.Visible = False
        Me.btnBanco.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnBanco.Appearance.Options.UseFont = True
        Me.btnBanco.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBanco.ImageOptions.SvgImage = CType(resources.GetObject("btnBanco.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnBanco.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnBanco.Location = New System.Drawing.Point(258, 89)
        Me.btnBanco.Name = "btnBanco"
        Me.btnBanco.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Acción:"
        ToolTipItem3.Text = "Dar de Alta un Banco"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnBanco.SuperTip = SuperToolTip3
        Me.btnBanco.TabIndex = 1795
        Me.btnBanco.Visible = False
        Me.btnDomicilios.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnDomicilios.Appearance.Options.UseFont = True
        Me.btnDomicilios.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDomicilios.ImageOptions.SvgImage = CType(resources.GetObject("btnDomicilios.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDomicilios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnDomicilios.Location = New System.Drawing.Point(258, 5)
        Me.btnDomicilios.Name = "btnDomicilios"
        Me.btnDomicilios.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage9"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Acción:"
        ToolTipItem4.Text = "Dar de Alta un Domicilio"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnDomicilios.SuperTip = SuperToolTip4
        Me.btnDomicilios.TabIndex = 1794
        Me.btnDomicilios.Visible = False
        Me.txtCif.EditValue = ""
        Me.txtCif.Enabled = False
        Me.txtCif.EnterMoveNextControl = True
        Me.txtCif.Location = New System.Drawing.Point(342, 89)
        Me.txtCif.Name = "txtCif"
        Me.txtCif.Properties.AdvancedModeOptions.Label = "CIF:"
        Me.txtCif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCif.Properties.Appearance.Options.UseFont = True
        Me.txtCif.Properties.AutoHeight = False
        Me.txtCif.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCif.Size = New System.Drawing.Size(128, 36)
        Me.txtCif.TabIndex = 1230
        Me.txtCif.Tag = "strNifCif"
        Me.txtCif.ToolTipTitle = "C.I.F."
        Me.txtCodigo.EditValue = ""
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(476, 89)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.AdvancedModeOptions.Label = "Código Cliente:"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodigo.Size = New System.Drawing.Size(98, 36)
        Me.txtCodigo.TabIndex = 1228
        Me.txtCodigo.Tag = "numCdCliente"
        Me.txtCodigo.ToolTipTitle = "Código"
        Me.LabelControl57.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl57.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl57.Appearance.Options.UseBackColor = True
        Me.LabelControl57.Appearance.Options.UseFont = True
        Me.LabelControl57.Appearance.Options.UseForeColor = True
        Me.LabelControl57.Location = New System.Drawing.Point(1317, 246)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl57.TabIndex = 1252
        Me.LabelControl57.Text = "Días de Pago"
        Me.btnRepre.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnRepre.Appearance.Options.UseFont = True
        Me.btnRepre.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRepre.ImageOptions.SvgImage = CType(resources.GetObject("btnRepre.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRepre.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRepre.Location = New System.Drawing.Point(574, 5)
        Me.btnRepre.Name = "btnRepre"
        Me.btnRepre.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage10"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem5.Text = "Acción:"
        ToolTipItem5.Text = "Actualizar Listado de Comerciales"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.btnRepre.SuperTip = SuperToolTip5
        Me.btnRepre.TabIndex = 1796
        Me.btnRepre.Visible = False
        Me.btnFormaPago.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFormaPago.Appearance.Options.UseFont = True
        Me.btnFormaPago.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFormaPago.ImageOptions.SvgImage = CType(resources.GetObject("btnFormaPago.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFormaPago.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnFormaPago.Location = New System.Drawing.Point(258, 47)
        Me.btnFormaPago.Name = "btnFormaPago"
        Me.btnFormaPago.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem6.Text = "Acción:"
        ToolTipItem6.Text = "Dar de Alta una Forma de Pago"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.btnFormaPago.SuperTip = SuperToolTip6
        Me.btnFormaPago.TabIndex = 1793
        Me.btnFormaPago.Visible = False
        Me.LabelControl56.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl56.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl56.Appearance.Options.UseBackColor = True
        Me.LabelControl56.Appearance.Options.UseFont = True
        Me.LabelControl56.Appearance.Options.UseForeColor = True
        Me.LabelControl56.Location = New System.Drawing.Point(1312, 277)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl56.TabIndex = 1251
        Me.LabelControl56.Text = "Mes NO Pago"
        Me.slueIdBanco.EditValue = ""
        Me.slueIdBanco.Location = New System.Drawing.Point(234, 89)
        Me.slueIdBanco.Name = "slueIdBanco"
        Me.slueIdBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueIdBanco.Properties.Appearance.Options.UseFont = True
        Me.slueIdBanco.Properties.AutoHeight = False
        Me.slueIdBanco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueIdBanco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueIdBanco.Properties.NullText = ""
        Me.slueIdBanco.Properties.PopupView = Me.slueViewIdBanco
        Me.slueIdBanco.Properties.ShowClearButton = False
        Me.slueIdBanco.Size = New System.Drawing.Size(24, 36)
        Me.slueIdBanco.TabIndex = 1747
        Me.slueIdBanco.Tag = "numCdCtaBancaria"
        Me.slueIdBanco.ToolTipTitle = "Código Banco"
        Me.slueViewIdBanco.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewIdBanco.Name = "slueViewIdBanco"
        Me.slueViewIdBanco.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewIdBanco.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewIdBanco.OptionsView.ShowGroupPanel = False
        Me.slueFormaPago.EditValue = ""
        Me.slueFormaPago.Location = New System.Drawing.Point(2, 47)
        Me.slueFormaPago.Name = "slueFormaPago"
        Me.slueFormaPago.Properties.AdvancedModeOptions.Label = "Forma de Pago:"
        Me.slueFormaPago.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueFormaPago.Properties.Appearance.Options.UseFont = True
        Me.slueFormaPago.Properties.AutoHeight = False
        Me.slueFormaPago.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormaPago.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueFormaPago.Properties.NullText = ""
        Me.slueFormaPago.Properties.PopupView = Me.slueViewFormaPago
        Me.slueFormaPago.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormaPago.Properties.UseReadOnlyAppearance = False
        Me.slueFormaPago.Size = New System.Drawing.Size(256, 36)
        Me.slueFormaPago.TabIndex = 1748
        Me.slueFormaPago.Tag = "numCdFormaPago"
        Me.slueFormaPago.ToolTipTitle = "Código Forma de Pago"
        Me.slueViewFormaPago.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormaPago.Name = "slueViewFormaPago"
        Me.slueViewFormaPago.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormaPago.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormaPago.OptionsView.ShowGroupPanel = False
        Me.slueTransportistaRec.EditValue = ""
    End Sub

End Class
