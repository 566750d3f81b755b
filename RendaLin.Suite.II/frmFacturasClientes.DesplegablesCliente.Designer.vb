Partial Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFacturasClientes))
        Dim SuperToolTip29 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem39 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip30 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem40 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip31 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem41 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip32 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem42 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem43 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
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
        '
        'sluePreparadoPor
        '
        Me.sluePreparadoPor.EditValue = " "
        Me.sluePreparadoPor.Location = New System.Drawing.Point(1358, 47)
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
        '
        'cmdAnularBanco
        '
        Me.cmdAnularBanco.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdAnularBanco.Appearance.Options.UseFont = True
        Me.cmdAnularBanco.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdAnularBanco.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnularBanco.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAnularBanco.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAnularBanco.Location = New System.Drawing.Point(283, 89)
        Me.cmdAnularBanco.Name = "cmdAnularBanco"
        Me.cmdAnularBanco.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem29.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem29.Text = "Acción:"
        ToolTipItem38.Text = "Anular Banco"
        SuperToolTip29.Items.Add(ToolTipTitleItem29)
        SuperToolTip29.Items.Add(ToolTipSeparatorItem39)
        SuperToolTip29.Items.Add(ToolTipItem38)
        Me.cmdAnularBanco.SuperTip = SuperToolTip29
        Me.cmdAnularBanco.TabIndex = 1798
        Me.cmdAnularBanco.Visible = False
        '
        'btnBanco
        '
        Me.btnBanco.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnBanco.Appearance.Options.UseFont = True
        Me.btnBanco.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnBanco.ImageOptions.SvgImage = CType(resources.GetObject("btnBanco.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnBanco.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnBanco.Location = New System.Drawing.Point(258, 89)
        Me.btnBanco.Name = "btnBanco"
        Me.btnBanco.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem30.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem30.Text = "Acción:"
        ToolTipItem39.Text = "Dar de Alta un Banco"
        SuperToolTip30.Items.Add(ToolTipTitleItem30)
        SuperToolTip30.Items.Add(ToolTipSeparatorItem40)
        SuperToolTip30.Items.Add(ToolTipItem39)
        Me.btnBanco.SuperTip = SuperToolTip30
        Me.btnBanco.TabIndex = 1795
        Me.btnBanco.Visible = False
        '
        'btnDomicilios
        '
        Me.btnDomicilios.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnDomicilios.Appearance.Options.UseFont = True
        Me.btnDomicilios.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnDomicilios.ImageOptions.SvgImage = CType(resources.GetObject("btnDomicilios.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDomicilios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnDomicilios.Location = New System.Drawing.Point(258, 5)
        Me.btnDomicilios.Name = "btnDomicilios"
        Me.btnDomicilios.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem31.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage9"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem31.Text = "Acción:"
        ToolTipItem40.Text = "Dar de Alta un Domicilio"
        SuperToolTip31.Items.Add(ToolTipTitleItem31)
        SuperToolTip31.Items.Add(ToolTipSeparatorItem41)
        SuperToolTip31.Items.Add(ToolTipItem40)
        Me.btnDomicilios.SuperTip = SuperToolTip31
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
        Me.txtCif.Size = New System.Drawing.Size(128, 36)
        Me.txtCif.TabIndex = 1230
        Me.txtCif.Tag = "strNifCif"
        Me.txtCif.ToolTipTitle = "C.I.F."
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = ""
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(476, 47)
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
        Me.btnRepre.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnRepre.ImageOptions.SvgImage = CType(resources.GetObject("btnRepre.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRepre.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRepre.Location = New System.Drawing.Point(574, 5)
        Me.btnRepre.Name = "btnRepre"
        Me.btnRepre.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem32.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage10"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem32.Text = "Acción:"
        ToolTipItem41.Text = "Actualizar Listado de Comerciales"
        SuperToolTip32.Items.Add(ToolTipTitleItem32)
        SuperToolTip32.Items.Add(ToolTipSeparatorItem42)
        SuperToolTip32.Items.Add(ToolTipItem41)
        Me.btnRepre.SuperTip = SuperToolTip32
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
        Me.btnFormaPago.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnFormaPago.ImageOptions.SvgImage = CType(resources.GetObject("btnFormaPago.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFormaPago.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnFormaPago.Location = New System.Drawing.Point(258, 47)
        Me.btnFormaPago.Name = "btnFormaPago"
        Me.btnFormaPago.Size = New System.Drawing.Size(25, 36)
        ToolTipTitleItem33.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem33.Text = "Acción:"
        ToolTipItem42.Text = "Dar de Alta una Forma de Pago"
        SuperToolTip33.Items.Add(ToolTipTitleItem33)
        SuperToolTip33.Items.Add(ToolTipSeparatorItem43)
        SuperToolTip33.Items.Add(ToolTipItem42)
        Me.btnFormaPago.SuperTip = SuperToolTip33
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
        'slueIdBanco
        '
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
        '
        'slueViewIdBanco
        '
        Me.slueViewIdBanco.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewIdBanco.Name = "slueViewIdBanco"
        Me.slueViewIdBanco.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewIdBanco.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewIdBanco.OptionsView.ShowGroupPanel = False
        '
        'slueFormaPago
        '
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
        '
        'slueViewFormaPago
        '
        Me.slueViewFormaPago.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormaPago.Name = "slueViewFormaPago"
        Me.slueViewFormaPago.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormaPago.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormaPago.OptionsView.ShowGroupPanel = False
        '
        'TextEdit2
        '
        Me.TextEdit2.EditValue = ""
        Me.TextEdit2.EnterMoveNextControl = True
        Me.TextEdit2.Location = New System.Drawing.Point(1393, 241)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.TextEdit2.Properties.Appearance.Options.UseBorderColor = True
        Me.TextEdit2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEdit2.Size = New System.Drawing.Size(37, 22)
        Me.TextEdit2.TabIndex = 1249
        Me.TextEdit2.Tag = ""
        Me.TextEdit2.ToolTipTitle = "Día 1 de Pago"
        '
        'slueTransportistaRec
        '
        Me.slueTransportistaRec.EditValue = ""
        Me.slueTransportistaRec.Location = New System.Drawing.Point(938, 89)
        Me.slueTransportistaRec.Name = "slueTransportistaRec"
        Me.slueTransportistaRec.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueTransportistaRec.Properties.Appearance.Options.UseFont = True
        Me.slueTransportistaRec.Properties.AutoHeight = False
        Me.slueTransportistaRec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTransportistaRec.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportistaRec.Properties.NullText = ""
        Me.slueTransportistaRec.Properties.PopupView = Me.slueViewTransportistaRec
        Me.slueTransportistaRec.Size = New System.Drawing.Size(24, 78)
        Me.slueTransportistaRec.TabIndex = 1789
        Me.slueTransportistaRec.Tag = "nCdTransporteReco"
        Me.slueTransportistaRec.ToolTipTitle = "Código Transportista Recogida"
        '
        'slueViewTransportistaRec
        '
        Me.slueViewTransportistaRec.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportistaRec.Name = "slueViewTransportistaRec"
        Me.slueViewTransportistaRec.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportistaRec.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportistaRec.OptionsView.ShowGroupPanel = False
        '
        'slueRepresentante
        '
        Me.slueRepresentante.EditValue = ""
        Me.slueRepresentante.Location = New System.Drawing.Point(342, 5)
        Me.slueRepresentante.Name = "slueRepresentante"
        Me.slueRepresentante.Properties.AdvancedModeOptions.Label = "Comercial:"
        Me.slueRepresentante.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueRepresentante.Properties.Appearance.Options.UseFont = True
        Me.slueRepresentante.Properties.AutoHeight = False
        Me.slueRepresentante.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRepresentante.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRepresentante.Properties.NullText = ""
        Me.slueRepresentante.Properties.PopupView = Me.slueViewRepresentante
        Me.slueRepresentante.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueRepresentante.Size = New System.Drawing.Size(232, 36)
        Me.slueRepresentante.TabIndex = 1750
        Me.slueRepresentante.Tag = "numCdRepresentante"
        Me.slueRepresentante.ToolTipTitle = "Código del Comercial"
        '
        'slueViewRepresentante
        '
        Me.slueViewRepresentante.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewRepresentante.Name = "slueViewRepresentante"
        Me.slueViewRepresentante.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewRepresentante.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewRepresentante.OptionsView.ShowGroupPanel = False
        '
        'slueDomiEnvio
        '
        Me.slueDomiEnvio.EditValue = ""
        Me.slueDomiEnvio.Location = New System.Drawing.Point(234, 5)
        Me.slueDomiEnvio.Name = "slueDomiEnvio"
        Me.slueDomiEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueDomiEnvio.Properties.Appearance.Options.UseFont = True
        Me.slueDomiEnvio.Properties.AutoHeight = False
        Me.slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueDomiEnvio.Properties.NullText = ""
        Me.slueDomiEnvio.Properties.PopupView = Me.slueViewDomicilio
        Me.slueDomiEnvio.Properties.ShowClearButton = False
        Me.slueDomiEnvio.Size = New System.Drawing.Size(24, 36)
        Me.slueDomiEnvio.TabIndex = 1746
        Me.slueDomiEnvio.Tag = "numIdDomEnvio"
        Me.slueDomiEnvio.ToolTipTitle = "Código Domicílio"
        '
        'slueViewDomicilio
        '
        Me.slueViewDomicilio.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewDomicilio.Name = "slueViewDomicilio"
        Me.slueViewDomicilio.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewDomicilio.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewDomicilio.OptionsView.ShowGroupPanel = False
        '
        'slueTransportista
        '
        Me.slueTransportista.EditValue = ""
        Me.slueTransportista.Location = New System.Drawing.Point(938, 5)
        Me.slueTransportista.Name = "slueTransportista"
        Me.slueTransportista.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueTransportista.Properties.Appearance.Options.UseFont = True
        Me.slueTransportista.Properties.AutoHeight = False
        Me.slueTransportista.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTransportista.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportista.Properties.NullText = ""
        Me.slueTransportista.Properties.PopupView = Me.slueViewTransportista
        Me.slueTransportista.Size = New System.Drawing.Size(24, 78)
        Me.slueTransportista.TabIndex = 1749
        Me.slueTransportista.Tag = "numCdTransportista"
        Me.slueTransportista.ToolTipTitle = "Código Transportista Envío"
        '
        'slueViewTransportista
        '
        Me.slueViewTransportista.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportista.Name = "slueViewTransportista"
        Me.slueViewTransportista.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportista.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportista.OptionsView.ShowGroupPanel = False
        '
        'cboGrupoDoc
        '
        Me.cboGrupoDoc.Location = New System.Drawing.Point(1045, 5)
        Me.cboGrupoDoc.Name = "cboGrupoDoc"
        Me.cboGrupoDoc.Properties.AccessibleName = ""
        Me.cboGrupoDoc.Properties.AdvancedModeOptions.Label = "Grupo Documentos:"
        Me.cboGrupoDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboGrupoDoc.Properties.Appearance.Options.UseFont = True
        Me.cboGrupoDoc.Properties.AutoHeight = False
        Me.cboGrupoDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboGrupoDoc.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboGrupoDoc.Size = New System.Drawing.Size(242, 36)
        Me.cboGrupoDoc.TabIndex = 1757
        Me.cboGrupoDoc.Tag = "strGrupoMat"
        Me.cboGrupoDoc.ToolTipTitle = "Grupo de Documentos"
        '
        'txtSolicitadoPor
        '
        Me.txtSolicitadoPor.EditValue = ""
        Me.txtSolicitadoPor.EnterMoveNextControl = True
        Me.txtSolicitadoPor.Location = New System.Drawing.Point(1358, 88)
        Me.txtSolicitadoPor.Name = "txtSolicitadoPor"
        Me.txtSolicitadoPor.Properties.AdvancedModeOptions.Label = "Solicitado por:"
        Me.txtSolicitadoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSolicitadoPor.Properties.Appearance.Options.UseFont = True
        Me.txtSolicitadoPor.Properties.AutoHeight = False
        Me.txtSolicitadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSolicitadoPor.Properties.UseReadOnlyAppearance = False
        Me.txtSolicitadoPor.Size = New System.Drawing.Size(256, 36)
        Me.txtSolicitadoPor.TabIndex = 1745
        Me.txtSolicitadoPor.Tag = "strNomSolicita"
        Me.txtSolicitadoPor.ToolTipTitle = "Solicitado por"
        '
        'txtRealizadoPor
        '
        Me.txtRealizadoPor.EditValue = ""
        Me.txtRealizadoPor.Enabled = False
        Me.txtRealizadoPor.EnterMoveNextControl = True
        Me.txtRealizadoPor.Location = New System.Drawing.Point(1358, 5)
        Me.txtRealizadoPor.Name = "txtRealizadoPor"
        Me.txtRealizadoPor.Properties.AdvancedModeOptions.Label = "Realizado por:"
        Me.txtRealizadoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRealizadoPor.Properties.Appearance.Options.UseFont = True
        Me.txtRealizadoPor.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.txtRealizadoPor.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtRealizadoPor.Properties.AutoHeight = False
        Me.txtRealizadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRealizadoPor.Size = New System.Drawing.Size(202, 36)
        Me.txtRealizadoPor.TabIndex = 1779
        Me.txtRealizadoPor.Tag = "strIdOperario"
        Me.txtRealizadoPor.ToolTipTitle = "Realizado por"
        '
        'slueBancoCobro
        '
        Me.slueBancoCobro.EditValue = ""
        Me.slueBancoCobro.EnterMoveNextControl = True
        Me.slueBancoCobro.Location = New System.Drawing.Point(2, 131)
        Me.slueBancoCobro.Name = "slueBancoCobro"
        Me.slueBancoCobro.Properties.AccessibleName = "TEXTO"
        Me.slueBancoCobro.Properties.AdvancedModeOptions.Label = "Nuestro Banco:"
        Me.slueBancoCobro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueBancoCobro.Properties.Appearance.Options.UseFont = True
        Me.slueBancoCobro.Properties.AutoHeight = False
        Me.slueBancoCobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueBancoCobro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueBancoCobro.Properties.NullText = ""
        Me.slueBancoCobro.Properties.PopupView = Me.slueBancoCobroView
        Me.slueBancoCobro.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueBancoCobro.Size = New System.Drawing.Size(256, 36)
        Me.slueBancoCobro.TabIndex = 1768
        Me.slueBancoCobro.Tag = "strBancoCobro"
        Me.slueBancoCobro.ToolTipTitle = "Banco de Cobro"
        '
        'slueBancoCobroView
        '
        Me.slueBancoCobroView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoCobroView.Name = "slueBancoCobroView"
        Me.slueBancoCobroView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoCobroView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoCobroView.OptionsView.ShowGroupPanel = False
        '
        'NavigationPage10
        '
        Me.NavigationPage10.Caption = "NavigationPage10"
        Me.NavigationPage10.Controls.Add(Me.PanelControl1)
        Me.NavigationPage10.Name = "NavigationPage10"
        Me.NavigationPage10.Size = New System.Drawing.Size(1768, 180)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.txtDescripcion)
        Me.PanelControl1.Controls.Add(Me.cmdF7Ref)
        Me.PanelControl1.Controls.Add(Me.PanelGrupos)
        Me.PanelControl1.Controls.Add(Me.btnOK)
        Me.PanelControl1.Controls.Add(Me.txtReferencia)
        Me.PanelControl1.Controls.Add(Me.lblInfoDtos)
        Me.PanelControl1.Controls.Add(Me.txtPorDto)
        Me.PanelControl1.Controls.Add(Me.txtCantidad)
        Me.PanelControl1.Controls.Add(Me.seTarifa)
        Me.PanelControl1.Controls.Add(Me.txtImporte)
        Me.PanelControl1.Controls.Add(Me.GrupoDiasAlq)
        Me.PanelControl1.Controls.Add(Me.txtPrecio)
        Me.PanelControl1.Controls.Add(Me.cmdCancelAlta)
        Me.PanelControl1.Controls.Add(Me.slueAlmacen)
        Me.PanelControl1.Controls.Add(Me.cmdSalirDetalles)
        Me.PanelControl1.Controls.Add(Me.picImage)
        Me.PanelControl1.Controls.Add(Me.chkLote)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.TabPane1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1768, 180)
        Me.PanelControl1.TabIndex = 1361
        '
        'txtDescripcion
        '
        Me.txtDescripcion.EditValue = ""
        Me.txtDescripcion.Location = New System.Drawing.Point(561, 29)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.AdvancedModeOptions.Label = "Descripción:"
        Me.txtDescripcion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDescripcion.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcion.Properties.AutoHeight = False
        Me.txtDescripcion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcion.Size = New System.Drawing.Size(388, 36)
        Me.txtDescripcion.TabIndex = 2
        Me.txtDescripcion.Tag = ""
        '
        'cmdF7Ref
        '
        Me.cmdF7Ref.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdF7Ref.Appearance.Options.UseFont = True
        Me.cmdF7Ref.Appearance.Options.UseTextOptions = True
        Me.cmdF7Ref.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.cmdF7Ref.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdF7Ref.ImageOptions.SvgImage = CType(resources.GetObject("cmdF7Ref.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdF7Ref.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdF7Ref.Location = New System.Drawing.Point(402, 2)
        Me.cmdF7Ref.Name = "cmdF7Ref"
        Me.cmdF7Ref.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdF7Ref.Size = New System.Drawing.Size(27, 26)
        Me.cmdF7Ref.TabIndex = 1713
        Me.cmdF7Ref.ToolTip = "Mostrar Ventana de Búsquedas"
        '
        'PanelGrupos
        '
        Me.PanelGrupos.Controls.Add(Me.txtGrupoRef)
        Me.PanelGrupos.Controls.Add(Me.chkMantener)
        Me.PanelGrupos.Controls.Add(Me.txtSubGrupoRef)
        Me.PanelGrupos.Controls.Add(Me.slueGrupoRef)
        Me.PanelGrupos.Controls.Add(Me.slueSubGrupoRef)
        Me.PanelGrupos.Controls.Add(Me.cmdGruposDoc)
        Me.PanelGrupos.Location = New System.Drawing.Point(402, 71)
        Me.PanelGrupos.Name = "PanelGrupos"
        Me.PanelGrupos.Size = New System.Drawing.Size(359, 103)
        Me.PanelGrupos.TabIndex = 1693
        Me.PanelGrupos.Visible = False
        '
        'txtGrupoRef
        '
        Me.txtGrupoRef.EditValue = ""
        Me.txtGrupoRef.EnterMoveNextControl = True
        Me.txtGrupoRef.Location = New System.Drawing.Point(0, 27)
        Me.txtGrupoRef.Name = "txtGrupoRef"
        Me.txtGrupoRef.Properties.AdvancedModeOptions.Label = "Grupo:"
        Me.txtGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.txtGrupoRef.Properties.AutoHeight = False
        Me.txtGrupoRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtGrupoRef.Size = New System.Drawing.Size(302, 36)
        Me.txtGrupoRef.TabIndex = 1641
        Me.txtGrupoRef.Tag = ""
        '
        'chkMantener
        '
        Me.chkMantener.EnterMoveNextControl = True
        Me.chkMantener.Location = New System.Drawing.Point(3, 0)
        Me.chkMantener.Name = "chkMantener"
        Me.chkMantener.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkMantener.Properties.Appearance.Options.UseFont = True
        Me.chkMantener.Properties.AutoHeight = False
        Me.chkMantener.Properties.AutoWidth = True
        Me.chkMantener.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkMantener.Properties.Caption = "Mantener Grupos"
        Me.chkMantener.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkMantener.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkMantener.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkMantener.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkMantener.Size = New System.Drawing.Size(116, 23)
        Me.chkMantener.TabIndex = 1644
        Me.chkMantener.Tag = ""
        '
        'txtSubGrupoRef
        '
        Me.txtSubGrupoRef.EditValue = ""
        Me.txtSubGrupoRef.EnterMoveNextControl = True
        Me.txtSubGrupoRef.Location = New System.Drawing.Point(0, 67)
        Me.txtSubGrupoRef.Name = "txtSubGrupoRef"
        Me.txtSubGrupoRef.Properties.AdvancedModeOptions.Label = "Subgrupo:"
        Me.txtSubGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSubGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.txtSubGrupoRef.Properties.AutoHeight = False
        Me.txtSubGrupoRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSubGrupoRef.Size = New System.Drawing.Size(302, 36)
        Me.txtSubGrupoRef.TabIndex = 1642
        Me.txtSubGrupoRef.Tag = ""
        '
        'slueGrupoRef
        '
        Me.slueGrupoRef.EditValue = ""
        Me.slueGrupoRef.Location = New System.Drawing.Point(300, 27)
        Me.slueGrupoRef.Name = "slueGrupoRef"
        Me.slueGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.slueGrupoRef.Properties.AutoHeight = False
        Me.slueGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupoRef.Properties.NullText = ""
        Me.slueGrupoRef.Properties.PopupView = Me.slueViewGrupoRef
        Me.slueGrupoRef.Size = New System.Drawing.Size(24, 36)
        Me.slueGrupoRef.TabIndex = 1619
        Me.slueGrupoRef.Tag = ""
        '
        'slueViewGrupoRef
        '
        Me.slueViewGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewGrupoRef.Name = "slueViewGrupoRef"
    End Sub

End Class
