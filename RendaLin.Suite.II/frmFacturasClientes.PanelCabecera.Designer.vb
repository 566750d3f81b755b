Partial Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFacturasClientes))
        Dim SuperToolTip287 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem287 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem287 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem287 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip288 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem288 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem288 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem288 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip289 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem289 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem289 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem289 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip290 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem290 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem290 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem290 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip291 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem291 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem291 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem292 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip292 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem291 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem292 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem293 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip293 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem292 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem293 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem294 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip294 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem293 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem294 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem295 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.txtNumero.Properties.MaskSettings.Set("mask", "d")
        Me.txtNumero.Properties.NullText = "0"
        Me.txtNumero.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumero.Properties.UseReadOnlyAppearance = False
        Me.txtNumero.Size = New System.Drawing.Size(55, 36)
        Me.txtNumero.TabIndex = 1885
        Me.txtNumero.Tag = ""
        Me.txtNumero.ToolTipTitle = "Número Documento"
        '
        'dtFecha
        '
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(568, 118)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.AdvancedModeOptions.Label = "Fecha:"
        Me.dtFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Properties.Appearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.EditFormat.FormatString = ""
        Me.dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.UseReadOnlyAppearance = False
        Me.dtFecha.Size = New System.Drawing.Size(84, 36)
        Me.dtFecha.TabIndex = 1886
        Me.dtFecha.Tag = "fecFecha"
        Me.dtFecha.ToolTipTitle = "Fecha Documento"
        '
        'dtFechaDevol
        '
        Me.dtFechaDevol.EditValue = ""
        Me.dtFechaDevol.EnterMoveNextControl = True
        Me.dtFechaDevol.Location = New System.Drawing.Point(746, 118)
        Me.dtFechaDevol.Name = "dtFechaDevol"
        Me.dtFechaDevol.Properties.AdvancedModeOptions.Label = "Fin:"
        Me.dtFechaDevol.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaDevol.Properties.Appearance.Options.UseFont = True
        Me.dtFechaDevol.Properties.AutoHeight = False
        Me.dtFechaDevol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDevol.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDevol.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaDevol.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaDevol.Properties.EditFormat.FormatString = ""
        Me.dtFechaDevol.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaDevol.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaDevol.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaDevol.Properties.UseReadOnlyAppearance = False
        Me.dtFechaDevol.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaDevol.TabIndex = 1890
        Me.dtFechaDevol.Tag = "fecFechaEntrega"
        Me.dtFechaDevol.ToolTipTitle = "Fecha Fin"
        '
        'slueSerie
        '
        Me.slueSerie.EditValue = ""
        Me.slueSerie.Location = New System.Drawing.Point(400, 118)
        Me.slueSerie.Name = "slueSerie"
        Me.slueSerie.Properties.AccessibleName = "TEXTO"
        Me.slueSerie.Properties.AdvancedModeOptions.Label = "Serie:"
        Me.slueSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerie.Properties.Appearance.Options.UseFont = True
        Me.slueSerie.Properties.AutoHeight = False
        Me.slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerie.Properties.NullText = ""
        Me.slueSerie.Properties.PopupView = Me.slueViewSerie
        Me.slueSerie.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerie.Size = New System.Drawing.Size(56, 36)
        Me.slueSerie.TabIndex = 1889
        Me.slueSerie.Tag = "strSerie"
        Me.slueSerie.ToolTipTitle = "Serie del Documento"
        '
        'slueViewSerie
        '
        Me.slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerie.Name = "slueViewSerie"
        Me.slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerie.OptionsView.ShowGroupPanel = False
        '
        'txtAño
        '
        Me.txtAño.EditValue = "2024"
        Me.txtAño.EnterMoveNextControl = True
        Me.txtAño.Location = New System.Drawing.Point(461, 118)
        Me.txtAño.Name = "txtAño"
        Me.txtAño.Properties.AccessibleName = "Entero"
        Me.txtAño.Properties.AdvancedModeOptions.Label = "Año:"
        Me.txtAño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAño.Properties.Appearance.Options.UseFont = True
        Me.txtAño.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAño.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtAño.Properties.AutoHeight = False
        Me.txtAño.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAño.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtAño.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtAño.Properties.MaskSettings.Set("mask", "d")
        Me.txtAño.Properties.NullText = "0"
        Me.txtAño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAño.Properties.UseReadOnlyAppearance = False
        Me.txtAño.Size = New System.Drawing.Size(42, 36)
        Me.txtAño.TabIndex = 1888
        Me.txtAño.Tag = ""
        Me.txtAño.ToolTipTitle = "Año del Documento"
        '
        'TileNavPane2
        '
        Me.TileNavPane2.Buttons.Add(Me.lblAlquiler)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(519, 78)
        Me.TileNavPane2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(155, 25)
        Me.TileNavPane2.TabIndex = 1884
        Me.TileNavPane2.Text = "1"
        '
        'lblAlquiler
        '
        Me.lblAlquiler.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.lblAlquiler.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAlquiler.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlquiler.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblAlquiler.Appearance.Options.UseBackColor = True
        Me.lblAlquiler.Appearance.Options.UseFont = True
        Me.lblAlquiler.Appearance.Options.UseForeColor = True
        Me.lblAlquiler.AppearanceDisabled.BackColor = System.Drawing.Color.Red
        Me.lblAlquiler.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAlquiler.AppearanceDisabled.ForeColor = System.Drawing.Color.White
        Me.lblAlquiler.AppearanceDisabled.Options.UseBackColor = True
        Me.lblAlquiler.AppearanceDisabled.Options.UseFont = True
        Me.lblAlquiler.AppearanceDisabled.Options.UseForeColor = True
        Me.lblAlquiler.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAlquiler.AppearanceHovered.Options.UseFont = True
        Me.lblAlquiler.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAlquiler.AppearanceSelected.Options.UseFont = True
        Me.lblAlquiler.Caption = "ALQUILER"
        Me.lblAlquiler.Name = "lblAlquiler"
        '
        'chkImpreso
        '
        Me.chkImpreso.Enabled = False
        Me.chkImpreso.Location = New System.Drawing.Point(1479, 95)
        Me.chkImpreso.Name = "chkImpreso"
        Me.chkImpreso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkImpreso.Properties.Appearance.Options.UseFont = True
        Me.chkImpreso.Properties.Appearance.Options.UseTextOptions = True
        Me.chkImpreso.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkImpreso.Properties.AutoHeight = False
        Me.chkImpreso.Properties.Caption = "Documento Impreso"
        Me.chkImpreso.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkImpreso.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkImpreso.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkImpreso.Properties.ReadOnly = True
        Me.chkImpreso.Size = New System.Drawing.Size(192, 19)
        Me.chkImpreso.TabIndex = 1876
        Me.chkImpreso.Tag = "bolImpresa"
        Me.chkImpreso.ToolTipTitle = "Documento Impreso"
        Me.chkImpreso.Visible = False
        '
        'chkAsistenciaTecnica
        '
        Me.chkAsistenciaTecnica.Location = New System.Drawing.Point(875, 159)
        Me.chkAsistenciaTecnica.Name = "chkAsistenciaTecnica"
        Me.chkAsistenciaTecnica.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkAsistenciaTecnica.Properties.Appearance.Options.UseFont = True
        Me.chkAsistenciaTecnica.Properties.AutoHeight = False
        Me.chkAsistenciaTecnica.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkAsistenciaTecnica.Properties.Caption = "Asistencia Técnica"
        Me.chkAsistenciaTecnica.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAsistenciaTecnica.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkAsistenciaTecnica.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkAsistenciaTecnica.Size = New System.Drawing.Size(169, 19)
        Me.chkAsistenciaTecnica.TabIndex = 1880
        Me.chkAsistenciaTecnica.Tag = "bolAsisTecnica"
        Me.chkAsistenciaTecnica.ToolTipTitle = "Asistencia Técnica"
        '
        'TileNavPane3
        '
        Me.TileNavPane3.Buttons.Add(Me.cmdFicha)
        Me.TileNavPane3.Buttons.Add(Me.nbCambioEmpresa)
        Me.TileNavPane3.Buttons.Add(Me.nbAltaCliPro)
        Me.TileNavPane3.Buttons.Add(Me.nbCliPro)
        Me.TileNavPane3.Buttons.Add(Me.nbActuNomCliente)
        Me.TileNavPane3.DefaultCategory.Name = "TileNavCategory6"
        Me.TileNavPane3.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane3.Location = New System.Drawing.Point(0, 78)
        Me.TileNavPane3.Name = "TileNavPane3"
        Me.TileNavPane3.Size = New System.Drawing.Size(356, 25)
        Me.TileNavPane3.TabIndex = 1879
        Me.TileNavPane3.Text = "1"
        '
        'cmdFicha
        '
        Me.cmdFicha.Caption = Nothing
        Me.cmdFicha.ImageOptions.SvgImage = CType(resources.GetObject("cmdFicha.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFicha.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdFicha.Name = "cmdFicha"
        Me.cmdFicha.Padding = New System.Windows.Forms.Padding(9)
        ToolTipTitleItem287.Text = "Acción:"
        ToolTipItem287.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage13"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem287.LeftIndent = 6
        ToolTipItem287.Text = "Ir a la Ficha"
        SuperToolTip287.Items.Add(ToolTipTitleItem287)
        SuperToolTip287.Items.Add(ToolTipSeparatorItem287)
        SuperToolTip287.Items.Add(ToolTipItem287)
        Me.cmdFicha.SuperTip = SuperToolTip287
        '
        'nbCambioEmpresa
        '
        Me.nbCambioEmpresa.Caption = Nothing
        Me.nbCambioEmpresa.ImageOptions.Image = CType(resources.GetObject("nbCambioEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.nbCambioEmpresa.Name = "nbCambioEmpresa"
        Me.nbCambioEmpresa.Padding = New System.Windows.Forms.Padding(3)
        ToolTipTitleItem288.Text = "Acción:"
        ToolTipItem288.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem288.Text = "Cambiar Empresa"
        SuperToolTip288.Items.Add(ToolTipTitleItem288)
        SuperToolTip288.Items.Add(ToolTipSeparatorItem288)
        SuperToolTip288.Items.Add(ToolTipItem288)
        Me.nbCambioEmpresa.SuperTip = SuperToolTip288
        '
        'nbAltaCliPro
        '
        Me.nbAltaCliPro.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbAltaCliPro.Caption = Nothing
        Me.nbAltaCliPro.ImageOptions.SvgImage = CType(resources.GetObject("nbAltaCliPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAltaCliPro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAltaCliPro.Name = "nbAltaCliPro"
        ToolTipTitleItem289.Text = "Acción:"
        ToolTipItem289.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage14"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem289.Text = "Dar de Alta Empresa"
        SuperToolTip289.Items.Add(ToolTipTitleItem289)
        SuperToolTip289.Items.Add(ToolTipSeparatorItem289)
        SuperToolTip289.Items.Add(ToolTipItem289)
        Me.nbAltaCliPro.SuperTip = SuperToolTip289
        Me.nbAltaCliPro.Visible = False
        '
        'nbCliPro
        '
        Me.nbCliPro.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbCliPro.Caption = Nothing
        Me.nbCliPro.ImageOptions.SvgImage = CType(resources.GetObject("nbCliPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCliPro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCliPro.Name = "nbCliPro"
        Me.nbCliPro.Padding = New System.Windows.Forms.Padding(9)
        ToolTipTitleItem290.Text = "Acción:"
        ToolTipItem290.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage15"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem290.LeftIndent = 6
        ToolTipItem290.Text = "Recargar Nombre de Empresas"
        SuperToolTip290.Items.Add(ToolTipTitleItem290)
        SuperToolTip290.Items.Add(ToolTipSeparatorItem290)
        SuperToolTip290.Items.Add(ToolTipItem290)
        Me.nbCliPro.SuperTip = SuperToolTip290
        '
        'nbActuNomCliente
        '
        Me.nbActuNomCliente.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbActuNomCliente.Caption = Nothing
        Me.nbActuNomCliente.ImageOptions.SvgImage = CType(resources.GetObject("nbActuNomCliente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbActuNomCliente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbActuNomCliente.Name = "nbActuNomCliente"
        Me.nbActuNomCliente.Padding = New System.Windows.Forms.Padding(9)
        ToolTipItem291.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipItem291.Appearance.Options.UseFont = True
        ToolTipItem291.Text = "Acción:"
        ToolTipItem292.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage16"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem292.Text = "Unificar Nombres en los Documentos " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Iguala el Nombre del Documentos al de la " &
    "Ficha"
        SuperToolTip291.Items.Add(ToolTipItem291)
        SuperToolTip291.Items.Add(ToolTipSeparatorItem291)
        SuperToolTip291.Items.Add(ToolTipItem292)
        Me.nbActuNomCliente.SuperTip = SuperToolTip291
        '
        'chkEnviado
        '
        Me.chkEnviado.Enabled = False
        Me.chkEnviado.Location = New System.Drawing.Point(1479, 120)
        Me.chkEnviado.Name = "chkEnviado"
        Me.chkEnviado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkEnviado.Properties.Appearance.Options.UseFont = True
        Me.chkEnviado.Properties.Appearance.Options.UseTextOptions = True
        Me.chkEnviado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkEnviado.Properties.AutoHeight = False
        Me.chkEnviado.Properties.Caption = "Enviado por Email"
        Me.chkEnviado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkEnviado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkEnviado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkEnviado.Properties.ReadOnly = True
        Me.chkEnviado.Size = New System.Drawing.Size(192, 19)
        Me.chkEnviado.TabIndex = 1877
        Me.chkEnviado.Tag = "bolEnviado"
        Me.chkEnviado.ToolTipTitle = "Enviado por Email"
        Me.chkEnviado.Visible = False
        '
        'slueEvento
        '
        Me.slueEvento.EditValue = " "
        Me.slueEvento.Location = New System.Drawing.Point(875, 118)
        Me.slueEvento.Name = "slueEvento"
        Me.slueEvento.Properties.AdvancedModeOptions.Label = "Tipo Evento"
        Me.slueEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueEvento.Properties.Appearance.Options.UseFont = True
        Me.slueEvento.Properties.AutoHeight = False
        Me.slueEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEvento.Properties.NullText = ""
        Me.slueEvento.Properties.PopupView = Me.slueEventoView
        Me.slueEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEvento.Size = New System.Drawing.Size(170, 36)
        Me.slueEvento.TabIndex = 1878
        Me.slueEvento.Tag = "nCdTipoEvento"
        Me.slueEvento.ToolTipTitle = "Tipo de Evento"
        '
        'slueEventoView
        '
        Me.slueEventoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEventoView.Name = "slueEventoView"
        Me.slueEventoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEventoView.OptionsView.ShowGroupPanel = False
        '
        'slueNombre
        '
        Me.slueNombre.EditValue = ""
        Me.slueNombre.Location = New System.Drawing.Point(0, 110)
        Me.slueNombre.Name = "slueNombre"
        Me.slueNombre.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.slueNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombre.Properties.Appearance.Options.UseFont = True
        Me.slueNombre.Properties.AutoHeight = False
        Me.slueNombre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombre.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueNombre.Properties.NullText = ""
        Me.slueNombre.Properties.PopupView = Me.slueViewNombre
        Me.slueNombre.Properties.UseReadOnlyAppearance = False
        Me.slueNombre.Size = New System.Drawing.Size(356, 44)
        Me.slueNombre.TabIndex = 1883
        Me.slueNombre.Tag = "strNomCliente"
        Me.slueNombre.ToolTipTitle = "Nombre del Cliente"
        '
        'slueViewNombre
        '
        Me.slueViewNombre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewNombre.Name = "slueViewNombre"
        Me.slueViewNombre.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewNombre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombre.OptionsView.ShowGroupPanel = False
        '
        'memNotas
        '
        Me.memNotas.EditValue = ""
        Me.memNotas.Location = New System.Drawing.Point(400, 159)
        Me.memNotas.Name = "memNotas"
        Me.memNotas.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.Label = "Notas:"
        Me.memNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memNotas.Properties.Appearance.Options.UseFont = True
        Me.memNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Size = New System.Drawing.Size(430, 60)
        Me.memNotas.TabIndex = 1875
        Me.memNotas.Tag = "memNotas"
        Me.memNotas.ToolTipTitle = "Notas del Documento"
        '
        'TileNavPane4
        '
        Me.TileNavPane4.Buttons.Add(Me.btnCambiarSerie)
        Me.TileNavPane4.Buttons.Add(Me.nbDuplicarDoc)
        Me.TileNavPane4.DefaultCategory.Name = "TileNavCategory7"
        Me.TileNavPane4.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane4.Location = New System.Drawing.Point(400, 78)
        Me.TileNavPane4.Name = "TileNavPane4"
        Me.TileNavPane4.Size = New System.Drawing.Size(107, 25)
        Me.TileNavPane4.TabIndex = 1881
        Me.TileNavPane4.Text = "1"
        '
        'btnCambiarSerie
        '
        Me.btnCambiarSerie.Caption = Nothing
        Me.btnCambiarSerie.ImageOptions.Image = CType(resources.GetObject("btnCambiarSerie.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCambiarSerie.Name = "btnCambiarSerie"
        Me.btnCambiarSerie.Padding = New System.Windows.Forms.Padding(9)
        ToolTipTitleItem291.Text = "Acción:"
        ToolTipItem293.ImageOptions.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ToolTipItem293.Text = "Permite Cambiar la Serie al Documento"
        SuperToolTip292.Items.Add(ToolTipTitleItem291)
        SuperToolTip292.Items.Add(ToolTipSeparatorItem292)
        SuperToolTip292.Items.Add(ToolTipItem293)
        Me.btnCambiarSerie.SuperTip = SuperToolTip292
        '
        'nbDuplicarDoc
        '
        Me.nbDuplicarDoc.Caption = Nothing
        Me.nbDuplicarDoc.ImageOptions.SvgImage = CType(resources.GetObject("nbDuplicarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbDuplicarDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbDuplicarDoc.Name = "nbDuplicarDoc"
        Me.nbDuplicarDoc.Padding = New System.Windows.Forms.Padding(3)
        ToolTipTitleItem292.Text = "Acción:"
        ToolTipItem294.ImageOptions.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        ToolTipItem294.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem294.Text = "Duplicar Documento"
        SuperToolTip293.Items.Add(ToolTipTitleItem292)
        SuperToolTip293.Items.Add(ToolTipSeparatorItem293)
        SuperToolTip293.Items.Add(ToolTipItem294)
        Me.nbDuplicarDoc.SuperTip = SuperToolTip293
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(0, 159)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.Label = "Evento:"
        Me.memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Size = New System.Drawing.Size(356, 60)
        Me.memObservaciones.TabIndex = 1874
        Me.memObservaciones.Tag = "strObserva"
        Me.memObservaciones.ToolTipTitle = "Evento"
        '
        'NavigationFrameDatos
        '
        Me.NavigationFrameDatos.Controls.Add(Me.NavigationPage12)
        Me.NavigationFrameDatos.Controls.Add(Me.NavigationPage22)
        Me.NavigationFrameDatos.Location = New System.Drawing.Point(1069, 77)
        Me.NavigationFrameDatos.Name = "NavigationFrameDatos"
        Me.NavigationFrameDatos.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage12, Me.NavigationPage22})
        Me.NavigationFrameDatos.SelectedPage = Me.NavigationPage12
        Me.NavigationFrameDatos.Size = New System.Drawing.Size(365, 154)
        Me.NavigationFrameDatos.TabIndex = 1882
        Me.NavigationFrameDatos.Tag = "HOLA"
        Me.NavigationFrameDatos.Text = "NavigationFrame3"
        Me.NavigationFrameDatos.TransitionAnimationProperties.FrameCount = 5
        Me.NavigationFrameDatos.TransitionAnimationProperties.FrameInterval = 50
        '
        'NavigationPage12
        '
        Me.NavigationPage12.Caption = "NavigationPage12"
        Me.NavigationPage12.Controls.Add(Me.TileNavPane6)
        Me.NavigationPage12.Controls.Add(Me.dtFechaDesmontaje)
        Me.NavigationPage12.Controls.Add(Me.dtFechaMontaje)
        Me.NavigationPage12.Controls.Add(Me.deFDevolucion)
        Me.NavigationPage12.Controls.Add(Me.deFRecogida)
        Me.NavigationPage12.Controls.Add(Me.memNotasInfo)
        Me.NavigationPage12.Name = "NavigationPage12"
        Me.NavigationPage12.Size = New System.Drawing.Size(365, 154)
        '
        'TileNavPane6
        '
        Me.TileNavPane6.Buttons.Add(Me.nbClasi)
        Me.TileNavPane6.Buttons.Add(Me.nbHucha)
        Me.TileNavPane6.DefaultCategory.Name = "TileNavCategory8"
        Me.TileNavPane6.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane6.Location = New System.Drawing.Point(15, 1)
        Me.TileNavPane6.Name = "TileNavPane6"
        Me.TileNavPane6.Size = New System.Drawing.Size(68, 25)
        Me.TileNavPane6.TabIndex = 1788
        Me.TileNavPane6.Text = "1"
        '
        'nbClasi
        '
        Me.nbClasi.Caption = Nothing
        Me.nbClasi.ImageOptions.SvgImage = CType(resources.GetObject("nbClasi.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbClasi.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbClasi.Name = "nbClasi"
        Me.nbClasi.Padding = New System.Windows.Forms.Padding(3)
        ToolTipTitleItem293.Text = "Acción:"
        ToolTipItem295.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage17"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem295.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem295.Text = "Clasificación Rodaje"
        SuperToolTip294.Items.Add(ToolTipTitleItem293)
        SuperToolTip294.Items.Add(ToolTipSeparatorItem294)
        SuperToolTip294.Items.Add(ToolTipItem295)
        Me.nbClasi.SuperTip = SuperToolTip294
        '
        'nbHucha
        '
        Me.nbHucha.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbHucha.Caption = Nothing
        Me.nbHucha.ImageOptions.SvgImage = CType(resources.GetObject("nbHucha.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbHucha.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbHucha.Name = "nbHucha"
        Me.nbHucha.Visible = False
        '
        'dtFechaDesmontaje
        '
        Me.dtFechaDesmontaje.EditValue = ""
        Me.dtFechaDesmontaje.EnterMoveNextControl = True
        Me.dtFechaDesmontaje.Location = New System.Drawing.Point(276, 41)
        Me.dtFechaDesmontaje.Name = "dtFechaDesmontaje"
        Me.dtFechaDesmontaje.Properties.AdvancedModeOptions.Label = "Desmont.:"
        Me.dtFechaDesmontaje.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFechaDesmontaje.Properties.Appearance.Options.UseFont = True
        Me.dtFechaDesmontaje.Properties.AutoHeight = False
        Me.dtFechaDesmontaje.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDesmontaje.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDesmontaje.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaDesmontaje.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaDesmontaje.Properties.EditFormat.FormatString = ""
        Me.dtFechaDesmontaje.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaDesmontaje.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaDesmontaje.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaDesmontaje.Properties.UseReadOnlyAppearance = False
        Me.dtFechaDesmontaje.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaDesmontaje.TabIndex = 1396
        Me.dtFechaDesmontaje.Tag = "fecFechaDesMontaje"
        Me.dtFechaDesmontaje.ToolTipTitle = "Fecha Desmontaje"
        '
        'dtFechaMontaje
        '
        Me.dtFechaMontaje.EditValue = ""
        Me.dtFechaMontaje.EnterMoveNextControl = True
        Me.dtFechaMontaje.Location = New System.Drawing.Point(189, 41)
        Me.dtFechaMontaje.Name = "dtFechaMontaje"
        Me.dtFechaMontaje.Properties.AdvancedModeOptions.Label = "Montaje:"
        Me.dtFechaMontaje.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFechaMontaje.Properties.Appearance.Options.UseFont = True
        Me.dtFechaMontaje.Properties.AutoHeight = False
        Me.dtFechaMontaje.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaMontaje.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaMontaje.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaMontaje.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaMontaje.Properties.EditFormat.FormatString = ""
        Me.dtFechaMontaje.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaMontaje.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaMontaje.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaMontaje.Properties.UseReadOnlyAppearance = False
        Me.dtFechaMontaje.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaMontaje.TabIndex = 1393
        Me.dtFechaMontaje.Tag = "fecFechaMontaje"
        Me.dtFechaMontaje.ToolTipTitle = "Fecha Montaje"
        '
        'deFDevolucion
        '
        Me.deFDevolucion.EditValue = ""
        Me.deFDevolucion.EnterMoveNextControl = True
        Me.deFDevolucion.Location = New System.Drawing.Point(102, 41)
        Me.deFDevolucion.Name = "deFDevolucion"
        Me.deFDevolucion.Properties.AdvancedModeOptions.Label = "Devol.:"
        Me.deFDevolucion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.deFDevolucion.Properties.Appearance.Options.UseFont = True
        Me.deFDevolucion.Properties.AutoHeight = False
        Me.deFDevolucion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFDevolucion.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFDevolucion.Properties.DisplayFormat.FormatString = ""
        Me.deFDevolucion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.deFDevolucion.Properties.EditFormat.FormatString = ""
        Me.deFDevolucion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.deFDevolucion.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.deFDevolucion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.deFDevolucion.Properties.UseReadOnlyAppearance = False
        Me.deFDevolucion.Size = New System.Drawing.Size(84, 36)
        Me.deFDevolucion.TabIndex = 1741
        Me.deFDevolucion.Tag = "fecFechaDevolucion"
        Me.deFDevolucion.ToolTipTitle = "Fecha Devolución"
        '
        'deFRecogida
        '
        Me.deFRecogida.EditValue = ""
        Me.deFRecogida.EnterMoveNextControl = True
        Me.deFRecogida.Location = New System.Drawing.Point(15, 41)
        Me.deFRecogida.Name = "deFRecogida"
        Me.deFRecogida.Properties.AdvancedModeOptions.Label = "Entrega:"
        Me.deFRecogida.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.deFRecogida.Properties.Appearance.Options.UseFont = True
        Me.deFRecogida.Properties.AutoHeight = False
        Me.deFRecogida.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFRecogida.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFRecogida.Properties.DisplayFormat.FormatString = ""
        Me.deFRecogida.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.deFRecogida.Properties.EditFormat.FormatString = ""
        Me.deFRecogida.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.deFRecogida.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.deFRecogida.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.deFRecogida.Properties.UseReadOnlyAppearance = False
        Me.deFRecogida.Size = New System.Drawing.Size(84, 36)
        Me.deFRecogida.TabIndex = 1740
        Me.deFRecogida.Tag = "fecFechaRecogida"
        Me.deFRecogida.ToolTipTitle = "Fecha Recogida"
        '
        'memNotasInfo
        '
        Me.memNotasInfo.Location = New System.Drawing.Point(15, 82)
        Me.memNotasInfo.Name = "memNotasInfo"
        Me.memNotasInfo.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInfo.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInfo.Properties.AdvancedModeOptions.Label = "Información:"
        Me.memNotasInfo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memNotasInfo.Properties.Appearance.Options.UseFont = True
        Me.memNotasInfo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInfo.Size = New System.Drawing.Size(346, 58)
        Me.memNotasInfo.TabIndex = 1144
        Me.memNotasInfo.Tag = "strInfo"
        Me.memNotasInfo.ToolTipTitle = "Información"
        '
        'NavigationPage22
        '
        Me.NavigationPage22.Caption = "NavigationPage22"
        Me.NavigationPage22.Controls.Add(Me.txtGafferRO)
        Me.NavigationPage22.Controls.Add(Me.LabelControl107)
        Me.NavigationPage22.Controls.Add(Me.txtDopRO)
        Me.NavigationPage22.Controls.Add(Me.LabelControl106)
        Me.NavigationPage22.Controls.Add(Me.txtDirectorRO)
        Me.NavigationPage22.Controls.Add(Me.LabelControl105)
        Me.NavigationPage22.Controls.Add(Me.LabelControl104)
        Me.NavigationPage22.Controls.Add(Me.cboTiporRodajeRO)
        Me.NavigationPage22.Controls.Add(Me.TileNavPane7)
    End Sub

End Class
