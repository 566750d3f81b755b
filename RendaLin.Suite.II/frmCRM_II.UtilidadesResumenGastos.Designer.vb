Partial Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRM_II))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        CType(btnDomicilios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(MemAnotaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(MemAnotaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmdWhasap1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slueEspacio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slueEspacio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slueEspacioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slueDomiEnvio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewDomicilio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFecha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slueUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slueUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slueUsuarioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTelfono1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTelfono1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTelfono2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTelfono2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmdInfoEvento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PopupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LabelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(NavigationFrameUtil, System.ComponentModel.ISupportInitialize).BeginInit()
        NavigationFrameUtil.SuspendLayout()
        CType(grdAuxiliar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(grdAuxiliarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LabelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LabelControl27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lblInfodetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LabelControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TabPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmdHojaRuta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmdAceptaGasto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lblOtrosPagosOper.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lblOtrosPagosOper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lblComision.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lblComision, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lblResumenGastosTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lblResumenGastosIrpfTc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lblResumenGastosDietas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        '
        'btnDomicilios
        '
        '
        'btnDomicilios.SuperTip
        '
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Acción:"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        ToolTipItem3.Text = "Dar de Alta ó Cambiar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "un Domicilio / Concejalía"
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnDomicilios.SuperTip = SuperToolTip3
        Me.btnDomicilios.TabIndex = 1795
        '
        'MemAnotaciones.Properties
        '
        Me.MemAnotaciones.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.MemAnotaciones.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.MemAnotaciones.Properties.AdvancedModeOptions.Label = "Observaciones Evento:"
        Me.MemAnotaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MemAnotaciones.Properties.Appearance.Options.UseFont = True
        Me.MemAnotaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MemAnotaciones.EditValue = ""
        Me.MemAnotaciones.Location = New System.Drawing.Point(667, 158)
        Me.MemAnotaciones.Name = "MemAnotaciones"
        Me.MemAnotaciones.Size = New System.Drawing.Size(394, 108)
        Me.MemAnotaciones.TabIndex = 2451
        Me.MemAnotaciones.Tag = "memAnotaciones"
        Me.MemAnotaciones.ToolTipTitle = "Observaciones Internas"
        '
        'cmdWhasap1
        '
        Me.cmdWhasap1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWhasap1.Appearance.Options.UseFont = True
        Me.cmdWhasap1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdWhasap1.ImageOptions.Image = CType(resources.GetObject("cmdWhasap1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdWhasap1.Location = New System.Drawing.Point(437, 368)
        Me.cmdWhasap1.Name = "cmdWhasap1"
        Me.cmdWhasap1.Size = New System.Drawing.Size(22, 23)
        Me.cmdWhasap1.TabIndex = 1626
        Me.cmdWhasap1.Visible = False
        '
        'lblInfoTipoIvaDistinto
        '
        Me.lblInfoTipoIvaDistinto.Appearance.BackColor = System.Drawing.Color.Red
        Me.lblInfoTipoIvaDistinto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoTipoIvaDistinto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblInfoTipoIvaDistinto.Appearance.Options.UseBackColor = True
        Me.lblInfoTipoIvaDistinto.Appearance.Options.UseFont = True
        Me.lblInfoTipoIvaDistinto.Appearance.Options.UseForeColor = True
        Me.lblInfoTipoIvaDistinto.Appearance.Options.UseTextOptions = True
        Me.lblInfoTipoIvaDistinto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoTipoIvaDistinto.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblInfoTipoIvaDistinto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoTipoIvaDistinto.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInfoTipoIvaDistinto.Location = New System.Drawing.Point(141, 125)
        Me.lblInfoTipoIvaDistinto.Name = "lblInfoTipoIvaDistinto"
        Me.lblInfoTipoIvaDistinto.Size = New System.Drawing.Size(127, 33)
        Me.lblInfoTipoIvaDistinto.TabIndex = 1625
        Me.lblInfoTipoIvaDistinto.Text = "NOTA: CLIENTE CON TIPO DE IVA DISTINTO"
        Me.lblInfoTipoIvaDistinto.Visible = False
        '
        'slueEspacio.Properties
        '
        Me.slueEspacio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEspacio.Properties.Appearance.Options.UseFont = True
        Me.slueEspacio.Properties.AutoHeight = False
        Me.slueEspacio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEspacio.Properties.NullText = ""
        Me.slueEspacio.Properties.PopupView = Me.slueEspacioView
        Me.slueEspacio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEspacio.EditValue = " "
        Me.slueEspacio.Location = New System.Drawing.Point(302, 266)
        Me.slueEspacio.Name = "slueEspacio"
        Me.slueEspacio.Size = New System.Drawing.Size(334, 60)
        Me.slueEspacio.TabIndex = 10
        '
        'slueEspacioView
        '
        Me.slueEspacioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEspacioView.Name = "slueEspacioView"
        Me.slueEspacioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEspacioView.OptionsView.ShowGroupPanel = False
        '
        'slueDomiEnvio.Properties
        '
        Me.slueDomiEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueDomiEnvio.Properties.Appearance.Options.UseFont = True
        Me.slueDomiEnvio.Properties.AutoHeight = False
        Me.slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueDomiEnvio.Properties.NullText = ""
        Me.slueDomiEnvio.Properties.PopupView = Me.slueViewDomicilio
        Me.slueDomiEnvio.Properties.ShowClearButton = False
        Me.slueDomiEnvio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueDomiEnvio.EditValue = ""
        Me.slueDomiEnvio.Location = New System.Drawing.Point(302, 158)
        Me.slueDomiEnvio.Name = "slueDomiEnvio"
        Me.slueDomiEnvio.Size = New System.Drawing.Size(334, 36)
        Me.slueDomiEnvio.TabIndex = 1709
        Me.slueDomiEnvio.Tag = ""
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
        'dtFecha
        '
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(302, 44)
        Me.dtFecha.Name = "dtFecha"
        '
        'dtFecha.Properties
        '
        Me.dtFecha.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.AdvancedModeOptions.Label = "F. Inicio:"
        Me.dtFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Properties.Appearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Fluent
        Me.dtFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.EditFormat.FormatString = ""
        Me.dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.UseReadOnlyAppearance = False
        Me.dtFecha.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFecha.Size = New System.Drawing.Size(82, 36)
        Me.dtFecha.TabIndex = 1
        Me.dtFecha.Tag = ""
        '
        'slueUsuario.Properties
        '
        Me.slueUsuario.Properties.AdvancedModeOptions.Label = "Comercial / Usuario Encargado:"
        Me.slueUsuario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueUsuario.Properties.Appearance.Options.UseFont = True
        Me.slueUsuario.Properties.AutoHeight = False
        Me.slueUsuario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueUsuario.Properties.NullText = ""
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Properties.ShowClearButton = False
        Me.slueUsuario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueUsuario.EditValue = " "
        Me.slueUsuario.Location = New System.Drawing.Point(302, 194)
        Me.slueUsuario.Name = "slueUsuario"
        Me.slueUsuario.Size = New System.Drawing.Size(334, 36)
        Me.slueUsuario.TabIndex = 7
        '
        'slueUsuarioView
        '
        Me.slueUsuarioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueUsuarioView.Name = "slueUsuarioView"
        Me.slueUsuarioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueUsuarioView.OptionsView.ShowGroupPanel = False
        '
        'txtTelfono1.Properties
        '
        Me.txtTelfono1.Properties.AdvancedModeOptions.Label = "Teléfono 1:"
        Me.txtTelfono1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelfono1.Properties.Appearance.Options.UseFont = True
        Me.txtTelfono1.Properties.AutoHeight = False
        Me.txtTelfono1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTelfono1.EditValue = ""
        Me.txtTelfono1.EnterMoveNextControl = True
        Me.txtTelfono1.Location = New System.Drawing.Point(302, 362)
        Me.txtTelfono1.Name = "txtTelfono1"
        Me.txtTelfono1.Size = New System.Drawing.Size(167, 36)
        Me.txtTelfono1.TabIndex = 13
        '
        'txtTelfono2.Properties
        '
        Me.txtTelfono2.Properties.AdvancedModeOptions.Label = "Teléfono 2:"
        Me.txtTelfono2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelfono2.Properties.Appearance.Options.UseFont = True
        Me.txtTelfono2.Properties.AutoHeight = False
        Me.txtTelfono2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTelfono2.EditValue = ""
        Me.txtTelfono2.EnterMoveNextControl = True
        Me.txtTelfono2.Location = New System.Drawing.Point(469, 362)
        Me.txtTelfono2.Name = "txtTelfono2"
        Me.txtTelfono2.Size = New System.Drawing.Size(167, 36)
        Me.txtTelfono2.TabIndex = 14
        '
        'cmdInfoEvento
        '
        Me.cmdInfoEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdInfoEvento.Appearance.Options.UseFont = True
        Me.cmdInfoEvento.Appearance.Options.UseTextOptions = True
        Me.cmdInfoEvento.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdInfoEvento.DropDownControl = Me.PopupMenu3
        Me.cmdInfoEvento.ImageOptions.SvgImage = CType(resources.GetObject("cmdInfoEvento.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdInfoEvento.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdInfoEvento.Location = New System.Drawing.Point(6, 118)
        Me.cmdInfoEvento.Name = "cmdInfoEvento"
        Me.cmdInfoEvento.Size = New System.Drawing.Size(127, 42)
        Me.cmdInfoEvento.TabIndex = 2472
        Me.cmdInfoEvento.Text = "Información Evento"
        '
        'PopupMenu3
        '
        Me.PopupMenu3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbReiniciarDias)})
        Me.PopupMenu3.Manager = Me.BarManager1
        Me.PopupMenu3.Name = "PopupMenu3"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(5, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(1057, 395)
        Me.LabelControl7.TabIndex = 2470
        '
        'lblFechaCreado
        '
        Me.lblFechaCreado.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaCreado.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblFechaCreado.Appearance.Options.UseFont = True
        Me.lblFechaCreado.Appearance.Options.UseForeColor = True
        Me.lblFechaCreado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblFechaCreado.Location = New System.Drawing.Point(29, 6)
        Me.lblFechaCreado.Name = "lblFechaCreado"
        Me.lblFechaCreado.Size = New System.Drawing.Size(1057, 11)
        Me.lblFechaCreado.TabIndex = 1612
        '
        'NavigationFrameUtil
        '
        Me.NavigationFrameUtil.Controls.Add(Me.NavigationPage8)
        Me.NavigationFrameUtil.Controls.Add(Me.NavigationPage9)
        Me.NavigationFrameUtil.Location = New System.Drawing.Point(1113, 448)
        Me.NavigationFrameUtil.Name = "NavigationFrameUtil"
        Me.NavigationFrameUtil.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage8, Me.NavigationPage9})
        Me.NavigationFrameUtil.SelectedPage = Me.NavigationPage9
        Me.NavigationFrameUtil.Size = New System.Drawing.Size(778, 403)
        Me.NavigationFrameUtil.TabIndex = 1617
        Me.NavigationFrameUtil.Text = "NavigationFrame2"
        Me.NavigationFrameUtil.TransitionAnimationProperties.FrameCount = 10
        Me.NavigationFrameUtil.TransitionAnimationProperties.FrameInterval = 100
        '
        'NavigationPage8
        '
        Me.NavigationPage8.Controls.Add(Me.grdAuxiliar)
        Me.NavigationPage8.Controls.Add(Me.LabelControl3)
        Me.NavigationPage8.Controls.Add(Me.LabelControl27)
        Me.NavigationPage8.Controls.Add(Me.lblInfodetalles)
        Me.NavigationPage8.Controls.Add(Me.LabelControl11)
        Me.NavigationPage8.Name = "NavigationPage8"
        Me.NavigationPage8.Size = New System.Drawing.Size(778, 403)
        '
        'grdAuxiliar
        '
        Me.grdAuxiliar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAuxiliar.Location = New System.Drawing.Point(10, 23)
        Me.grdAuxiliar.MainView = Me.grdAuxiliarView
        Me.grdAuxiliar.Name = "grdAuxiliar"
        Me.grdAuxiliar.Size = New System.Drawing.Size(758, 357)
        Me.grdAuxiliar.TabIndex = 1592
        Me.grdAuxiliar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAuxiliarView})
        Me.grdAuxiliar.Visible = False
        '
        'grdAuxiliarView
        '
        Me.grdAuxiliarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand13})
        Me.grdAuxiliarView.GridControl = Me.grdAuxiliar
        Me.grdAuxiliarView.Name = "grdAuxiliarView"
        Me.grdAuxiliarView.OptionsBehavior.Editable = False
        Me.grdAuxiliarView.OptionsView.ShowGroupPanel = False
        '
        'GridBand13
        '
        Me.GridBand13.Name = "GridBand13"
        Me.GridBand13.VisibleIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl3.Location = New System.Drawing.Point(10, 380)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(758, 23)
        Me.LabelControl3.TabIndex = 1723
        Me.LabelControl3.Text = "Haga Click con el Botón Derecho para Crear un Presupuesto/Contrato de un Proveedo" &
    "r Vinculado a la Referencia"
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl27.Appearance.BorderColor = System.Drawing.Color.White
        Me.LabelControl27.Appearance.Options.UseBackColor = True
        Me.LabelControl27.Appearance.Options.UseBorderColor = True
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl27.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl27.Location = New System.Drawing.Point(768, 23)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(10, 380)
        Me.LabelControl27.TabIndex = 1722
        '
        'lblInfodetalles
        '
        Me.lblInfodetalles.Appearance.BackColor = System.Drawing.Color.White
        Me.lblInfodetalles.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfodetalles.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.lblInfodetalles.Appearance.Options.UseBackColor = True
        Me.lblInfodetalles.Appearance.Options.UseFont = True
        Me.lblInfodetalles.Appearance.Options.UseForeColor = True
        Me.lblInfodetalles.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfodetalles.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInfodetalles.Location = New System.Drawing.Point(10, 0)
        Me.lblInfodetalles.Name = "lblInfodetalles"
        Me.lblInfodetalles.Size = New System.Drawing.Size(768, 23)
        Me.lblInfodetalles.TabIndex = 1611
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl11.Appearance.BorderColor = System.Drawing.Color.White
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.Appearance.Options.UseBorderColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl11.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(10, 403)
        Me.LabelControl11.TabIndex = 1721
        '
        'NavigationPage9
        '
        Me.NavigationPage9.Controls.Add(Me.TabPane1)
        Me.NavigationPage9.Name = "NavigationPage9"
        Me.NavigationPage9.Size = New System.Drawing.Size(778, 403)
        '
        'TabPane1
        '
        Me.TabPane1.Controls.Add(Me.TabPageGastosVarios)
        Me.TabPane1.Controls.Add(Me.TabPageResumenGastos)
        Me.TabPane1.Controls.Add(Me.TabPagePagos)
        Me.TabPane1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPane1.Location = New System.Drawing.Point(0, 0)
        Me.TabPane1.Name = "TabPane1"
        Me.TabPane1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabPageGastosVarios, Me.TabPagePagos, Me.TabPageResumenGastos})
        Me.TabPane1.RegularSize = New System.Drawing.Size(778, 403)
        Me.TabPane1.SelectedPage = Me.TabPageGastosVarios
        Me.TabPane1.Size = New System.Drawing.Size(778, 403)
        Me.TabPane1.TabIndex = 1721
        Me.TabPane1.Text = "TabPane1"
        '
        'TabPageGastosVarios
        '
        Me.TabPageGastosVarios.Caption = "Control de Gastos"
        Me.TabPageGastosVarios.Controls.Add(Me.cmdHojaRuta)
        Me.TabPageGastosVarios.Controls.Add(Me.cmdAceptaGasto)
        Me.TabPageGastosVarios.Controls.Add(Me.GridGastos)
        Me.TabPageGastosVarios.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageGastosVarios.ImageOptions.SvgImage = CType(resources.GetObject("TabPageGastosVarios.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabPageGastosVarios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabPageGastosVarios.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPageGastosVarios.Name = "TabPageGastosVarios"
        Me.TabPageGastosVarios.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPageGastosVarios.Size = New System.Drawing.Size(778, 368)
        '
        'cmdHojaRuta
        '
        Me.cmdHojaRuta.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHojaRuta.Appearance.Options.UseFont = True
        Me.cmdHojaRuta.Appearance.Options.UseTextOptions = True
        Me.cmdHojaRuta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdHojaRuta.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdHojaRuta.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHojaRuta.AppearanceHovered.Options.UseFont = True
        Me.cmdHojaRuta.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHojaRuta.AppearancePressed.Options.UseFont = True
        Me.cmdHojaRuta.ImageOptions.SvgImage = CType(resources.GetObject("cmdHojaRuta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdHojaRuta.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdHojaRuta.Location = New System.Drawing.Point(559, 5)
        Me.cmdHojaRuta.Name = "cmdHojaRuta"
        Me.cmdHojaRuta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdHojaRuta.Size = New System.Drawing.Size(216, 27)
        Me.cmdHojaRuta.TabIndex = 1618
        Me.cmdHojaRuta.Text = " Antigua Hojas de Ruta (Obsoleto)"
        '
        'cmdAceptaGasto
        '
        Me.cmdAceptaGasto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptaGasto.Appearance.Options.UseFont = True
        Me.cmdAceptaGasto.Appearance.Options.UseTextOptions = True
        Me.cmdAceptaGasto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdAceptaGasto.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdAceptaGasto.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptaGasto.AppearanceHovered.Options.UseFont = True
        Me.cmdAceptaGasto.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptaGasto.AppearancePressed.Options.UseFont = True
        Me.cmdAceptaGasto.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptaGasto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptaGasto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptaGasto.Location = New System.Drawing.Point(24, 5)
        Me.cmdAceptaGasto.Name = "cmdAceptaGasto"
        Me.cmdAceptaGasto.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAceptaGasto.Size = New System.Drawing.Size(103, 27)
        Me.cmdAceptaGasto.TabIndex = 1614
        Me.cmdAceptaGasto.Text = "Añadir Gasto"
        '
        'TabPageResumenGastos
        '
        Me.TabPageResumenGastos.Caption = "Resumen de Gastos"
        Me.TabPageResumenGastos.Controls.Add(Me.cmdVerOtrosPagosOper)
        Me.TabPageResumenGastos.Controls.Add(Me.lblOtrosPagosOper)
        Me.TabPageResumenGastos.Controls.Add(Me.lblComision)
        Me.TabPageResumenGastos.Controls.Add(Me.LabelControl10)
        Me.TabPageResumenGastos.Controls.Add(Me.cmdIrpfTc1)
        Me.TabPageResumenGastos.Controls.Add(Me.LabelControl5)
        Me.TabPageResumenGastos.Controls.Add(Me.lblResumenGastosTotal)
        Me.TabPageResumenGastos.Controls.Add(Me.lblResumenGastosIrpfTc1)
        Me.TabPageResumenGastos.Controls.Add(Me.lblResumenGastosDietas)
        Me.TabPageResumenGastos.Controls.Add(Me.lblResumenGastosVehiculos)
        Me.TabPageResumenGastos.Controls.Add(Me.lblResumenGastosCompras)
        Me.TabPageResumenGastos.Controls.Add(Me.lblResumenGastosDietasPSA)
        Me.TabPageResumenGastos.Controls.Add(Me.lblResumenGastosPersonalSA)
        Me.TabPageResumenGastos.Controls.Add(Me.lblResumenGastosOperarios)
        Me.TabPageResumenGastos.Controls.Add(Me.lblResumenGastosVarios)
        Me.TabPageResumenGastos.Controls.Add(Me.txtPorComision)
        Me.TabPageResumenGastos.Controls.Add(Me.LabelControl53)
        Me.TabPageResumenGastos.Controls.Add(Me.cmdCalcuComi)
        Me.TabPageResumenGastos.Controls.Add(Me.LabelControl52)
        Me.TabPageResumenGastos.Controls.Add(Me.LabelControl25)
        Me.TabPageResumenGastos.Controls.Add(Me.cmdVerResumen)
        Me.TabPageResumenGastos.Controls.Add(Me.LabelControl44)
        Me.TabPageResumenGastos.Controls.Add(Me.LabelControl46)
        Me.TabPageResumenGastos.Controls.Add(Me.cboAcciones)
        Me.TabPageResumenGastos.Controls.Add(Me.LabelControl45)
        Me.TabPageResumenGastos.Controls.Add(Me.LabelControl50)
        Me.TabPageResumenGastos.Controls.Add(Me.LabelControl49)
        Me.TabPageResumenGastos.Controls.Add(Me.LabelControl43)
        Me.TabPageResumenGastos.Controls.Add(Me.LabelControl41)
        Me.TabPageResumenGastos.Controls.Add(Me.LabelControl42)
        Me.TabPageResumenGastos.Controls.Add(Me.LabelControl40)
        Me.TabPageResumenGastos.Controls.Add(Me.LabelControl39)
        Me.TabPageResumenGastos.Controls.Add(Me.LabelControl38)
        Me.TabPageResumenGastos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageResumenGastos.ImageOptions.SvgImage = CType(resources.GetObject("TabPageResumenGastos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabPageResumenGastos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabPageResumenGastos.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPageResumenGastos.Name = "TabPageResumenGastos"
        Me.TabPageResumenGastos.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPageResumenGastos.Size = New System.Drawing.Size(778, 368)
        '
        'cmdVerOtrosPagosOper
        '
        Me.cmdVerOtrosPagosOper.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdVerOtrosPagosOper.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVerOtrosPagosOper.Appearance.Options.UseBackColor = True
        Me.cmdVerOtrosPagosOper.Appearance.Options.UseFont = True
        Me.cmdVerOtrosPagosOper.Appearance.Options.UseTextOptions = True
        Me.cmdVerOtrosPagosOper.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdVerOtrosPagosOper.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdVerOtrosPagosOper.AppearanceHovered.Options.UseBackColor = True
        Me.cmdVerOtrosPagosOper.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdVerOtrosPagosOper.AppearancePressed.Options.UseBackColor = True
        Me.cmdVerOtrosPagosOper.ImageOptions.SvgImage = CType(resources.GetObject("cmdVerOtrosPagosOper.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdVerOtrosPagosOper.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdVerOtrosPagosOper.Location = New System.Drawing.Point(278, 273)
        Me.cmdVerOtrosPagosOper.Name = "cmdVerOtrosPagosOper"
        Me.cmdVerOtrosPagosOper.Size = New System.Drawing.Size(22, 23)
        Me.cmdVerOtrosPagosOper.TabIndex = 1734
        '
        'lblOtrosPagosOper.Properties
        '
        Me.lblOtrosPagosOper.Properties.AccessibleName = "Importe"
        Me.lblOtrosPagosOper.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblOtrosPagosOper.Properties.Appearance.Options.UseFont = True
        Me.lblOtrosPagosOper.Properties.Appearance.Options.UseTextOptions = True
        Me.lblOtrosPagosOper.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblOtrosPagosOper.Properties.AutoHeight = False
        Me.lblOtrosPagosOper.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblOtrosPagosOper.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblOtrosPagosOper.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblOtrosPagosOper.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblOtrosPagosOper.Properties.MaskSettings.Set("mask", "c")
        Me.lblOtrosPagosOper.Properties.NullText = "0"
        Me.lblOtrosPagosOper.Properties.ReadOnly = True
        Me.lblOtrosPagosOper.Properties.UseMaskAsDisplayFormat = True
        Me.lblOtrosPagosOper.EditValue = ""
        Me.lblOtrosPagosOper.Location = New System.Drawing.Point(449, 273)
        Me.lblOtrosPagosOper.Name = "lblOtrosPagosOper"
        Me.lblOtrosPagosOper.Size = New System.Drawing.Size(109, 23)
        Me.lblOtrosPagosOper.TabIndex = 1733
        Me.lblOtrosPagosOper.Tag = ""
        '
        'lblComision.Properties
        '
        Me.lblComision.Properties.AccessibleName = "Importe"
        Me.lblComision.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblComision.Properties.Appearance.Options.UseFont = True
        Me.lblComision.Properties.Appearance.Options.UseTextOptions = True
        Me.lblComision.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblComision.Properties.AutoHeight = False
        Me.lblComision.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblComision.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblComision.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblComision.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblComision.Properties.MaskSettings.Set("mask", "c")
        Me.lblComision.Properties.NullText = "0"
        Me.lblComision.Properties.ReadOnly = True
        Me.lblComision.Properties.UseMaskAsDisplayFormat = True
        Me.lblComision.EditValue = ""
        Me.lblComision.Location = New System.Drawing.Point(449, 248)
        Me.lblComision.Name = "lblComision"
        Me.lblComision.Size = New System.Drawing.Size(109, 23)
        Me.lblComision.TabIndex = 1732
        Me.lblComision.Tag = ""
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(306, 277)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(135, 15)
        Me.LabelControl10.TabIndex = 1730
        Me.LabelControl10.Text = "Otros Pagos a Operarios:"
        '
        'cmdIrpfTc1
        '
        Me.cmdIrpfTc1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdIrpfTc1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIrpfTc1.Appearance.Options.UseBackColor = True
        Me.cmdIrpfTc1.Appearance.Options.UseFont = True
        Me.cmdIrpfTc1.Appearance.Options.UseTextOptions = True
        Me.cmdIrpfTc1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdIrpfTc1.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdIrpfTc1.AppearanceHovered.Options.UseBackColor = True
        Me.cmdIrpfTc1.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdIrpfTc1.AppearancePressed.Options.UseBackColor = True
        Me.cmdIrpfTc1.ImageOptions.SvgImage = CType(resources.GetObject("cmdIrpfTc1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdIrpfTc1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdIrpfTc1.Location = New System.Drawing.Point(278, 173)
        Me.cmdIrpfTc1.Name = "cmdIrpfTc1"
        Me.cmdIrpfTc1.Size = New System.Drawing.Size(22, 23)
        Me.cmdIrpfTc1.TabIndex = 1729
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(94, 277)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(126, 15)
        Me.LabelControl5.TabIndex = 1728
        Me.LabelControl5.Text = "(Aplicado del Beneficio)"
        '
        'lblResumenGastosTotal.Properties
        '
        Me.lblResumenGastosTotal.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosTotal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResumenGastosTotal.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosTotal.Properties.Appearance.Options.UseTextOptions = True
        Me.lblResumenGastosTotal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblResumenGastosTotal.Properties.AutoHeight = False
        Me.lblResumenGastosTotal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosTotal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosTotal.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosTotal.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosTotal.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosTotal.Properties.NullText = "0"
        Me.lblResumenGastosTotal.Properties.ReadOnly = True
        Me.lblResumenGastosTotal.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosTotal.EditValue = ""
        Me.lblResumenGastosTotal.Location = New System.Drawing.Point(449, 318)
        Me.lblResumenGastosTotal.Name = "lblResumenGastosTotal"
        Me.lblResumenGastosTotal.Size = New System.Drawing.Size(109, 35)
        Me.lblResumenGastosTotal.TabIndex = 1727
        Me.lblResumenGastosTotal.Tag = ""
        '
        'lblResumenGastosIrpfTc1.Properties
        '
        Me.lblResumenGastosIrpfTc1.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosIrpfTc1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblResumenGastosIrpfTc1.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosIrpfTc1.Properties.Appearance.Options.UseTextOptions = True
        Me.lblResumenGastosIrpfTc1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblResumenGastosIrpfTc1.Properties.AutoHeight = False
        Me.lblResumenGastosIrpfTc1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosIrpfTc1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosIrpfTc1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosIrpfTc1.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosIrpfTc1.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosIrpfTc1.Properties.NullText = "0"
        Me.lblResumenGastosIrpfTc1.Properties.ReadOnly = True
        Me.lblResumenGastosIrpfTc1.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosIrpfTc1.EditValue = ""
        Me.lblResumenGastosIrpfTc1.Location = New System.Drawing.Point(449, 173)
        Me.lblResumenGastosIrpfTc1.Name = "lblResumenGastosIrpfTc1"
        Me.lblResumenGastosIrpfTc1.Size = New System.Drawing.Size(109, 23)
        Me.lblResumenGastosIrpfTc1.TabIndex = 1725
        Me.lblResumenGastosIrpfTc1.Tag = ""
        '
        'lblResumenGastosDietas.Properties
        '
        Me.lblResumenGastosDietas.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosDietas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblResumenGastosDietas.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosDietas.Properties.Appearance.Options.UseTextOptions = True
        Me.lblResumenGastosDietas.EditValue = ""
        Me.lblResumenGastosDietas.Location = New System.Drawing.Point(449, 98)
        Me.lblResumenGastosDietas.Name = "lblResumenGastosDietas"
    End Sub


End Class
