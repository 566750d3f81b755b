Partial Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRM_II))
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstProcesos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBeneficios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBodas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueWP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueWPView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoche.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDisckJokey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodServicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCeremonia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFotografo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPax.Properties.MaskSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLugar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties.MaskSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSolicitadoPor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservacionesEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureEdit2
        '
        Me.PictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit2.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit2.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit2.Size = New System.Drawing.Size(217, 152)
        Me.PictureEdit2.TabIndex = 1843
        '
        'lstProcesos
        '
        Me.lstProcesos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProcesos.Appearance.Options.UseFont = True
        Me.lstProcesos.Location = New System.Drawing.Point(72, 157)
        Me.lstProcesos.Name = "lstProcesos"
        Me.lstProcesos.Size = New System.Drawing.Size(686, 462)
        Me.lstProcesos.TabIndex = 1845
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(0, 884)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1928, 20)
        Me.LabelControl4.TabIndex = 1745
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1928, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(10, 904)
        Me.LabelControl6.TabIndex = 1744
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Controls.Add(Me.cmdInfoVincular)
        Me.NavigationPage2.Controls.Add(Me.PanelBeneficios)
        Me.NavigationPage2.Controls.Add(Me.PanelControl1)
        Me.NavigationPage2.Controls.Add(Me.lblFechaCreado)
        Me.NavigationPage2.Controls.Add(Me.grdDocumentos)
        Me.NavigationPage2.Controls.Add(Me.NavigationFrameUtil)
        Me.NavigationPage2.Controls.Add(Me.slueDocPendientes)
        Me.NavigationPage2.Controls.Add(Me.cmdAñadirPreCli)
        Me.NavigationPage2.Controls.Add(Me.cboTipoDoc)
        Me.NavigationPage2.Controls.Add(Me.TabPane)
        Me.NavigationPage2.Controls.Add(Me.PanelOpciones)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1938, 904)
        '
        'cmdInfoVincular
        '
        Me.cmdInfoVincular.ImageOptions.SvgImage = CType(resources.GetObject("cmdInfoVincular.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdInfoVincular.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdInfoVincular.Location = New System.Drawing.Point(23, 448)
        Me.cmdInfoVincular.Name = "cmdInfoVincular"
        Me.cmdInfoVincular.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdInfoVincular.Size = New System.Drawing.Size(1066, 36)
        Me.cmdInfoVincular.TabIndex = 1615
        Me.cmdInfoVincular.Text = "Vincular Documentos a este Evento"
        '
        'PanelBeneficios
        '
        Me.PanelBeneficios.AccessibleName = "CONBORDE"
        Me.PanelBeneficios.Controls.Add(Me.lblInfoBeneficio)
        Me.PanelBeneficios.Controls.Add(Me.lblInfoPendCobro)
        Me.PanelBeneficios.Location = New System.Drawing.Point(1113, 853)
        Me.PanelBeneficios.Name = "PanelBeneficios"
        Me.PanelBeneficios.Size = New System.Drawing.Size(778, 37)
        Me.PanelBeneficios.TabIndex = 2471
        '
        'lblInfoBeneficio
        '
        Me.lblInfoBeneficio.Appearance.BackColor = System.Drawing.Color.Lime
        Me.lblInfoBeneficio.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoBeneficio.Appearance.Options.UseBackColor = True
        Me.lblInfoBeneficio.Appearance.Options.UseFont = True
        Me.lblInfoBeneficio.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoBeneficio.Location = New System.Drawing.Point(3, 3)
        Me.lblInfoBeneficio.Name = "lblInfoBeneficio"
        Me.lblInfoBeneficio.Size = New System.Drawing.Size(559, 31)
        Me.lblInfoBeneficio.TabIndex = 1616
        Me.lblInfoBeneficio.Text = "   Beneficio:"
        '
        'lblInfoPendCobro
        '
        Me.lblInfoPendCobro.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.lblInfoPendCobro.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoPendCobro.Appearance.Options.UseBackColor = True
        Me.lblInfoPendCobro.Appearance.Options.UseFont = True
        Me.lblInfoPendCobro.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoPendCobro.Location = New System.Drawing.Point(563, 3)
        Me.lblInfoPendCobro.Name = "lblInfoPendCobro"
        Me.lblInfoPendCobro.Size = New System.Drawing.Size(212, 31)
        Me.lblInfoPendCobro.TabIndex = 1620
        Me.lblInfoPendCobro.Text = "   Pendiente de Cobro:"
        '
        'PanelControl1
        '
        Me.PanelControl1.AccessibleName = "CONBORDE"
        Me.PanelControl1.Controls.Add(Me.bbPreCli)
        Me.PanelControl1.Controls.Add(Me.cmdGuardarSalir)
        Me.PanelControl1.Controls.Add(Me.cmdGuardar)
        Me.PanelControl1.Controls.Add(Me.PanelBodas)
        Me.PanelControl1.Controls.Add(Me.txtLugar)
        Me.PanelControl1.Controls.Add(Me.lblColorEtapa)
        Me.PanelControl1.Controls.Add(Me.dtFechaFin)
        Me.PanelControl1.Controls.Add(Me.cmdCambiarCliente)
        Me.PanelControl1.Controls.Add(Me.txtInfoDomicilio)
        Me.PanelControl1.Controls.Add(Me.txtSolicitadoPor)
        Me.PanelControl1.Controls.Add(Me.picFoto)
        Me.PanelControl1.Controls.Add(Me.cmdAltaEspacio)
        Me.PanelControl1.Controls.Add(Me.cmdNuevoCliente)
        Me.PanelControl1.Controls.Add(Me.slueCliente)
        Me.PanelControl1.Controls.Add(Me.cmdWhasap2)
        Me.PanelControl1.Controls.Add(Me.slueGrupos)
        Me.PanelControl1.Controls.Add(Me.txtEmail)
        Me.PanelControl1.Controls.Add(Me.memObservaciones)
        Me.PanelControl1.Controls.Add(Me.memObservacionesEvento)
        Me.PanelControl1.Controls.Add(Me.slueEvento)
        Me.PanelControl1.Controls.Add(Me.txtNombre)
        Me.PanelControl1.Controls.Add(Me.btnDomicilios)
        Me.PanelControl1.Controls.Add(Me.MemAnotaciones)
        Me.PanelControl1.Controls.Add(Me.cmdWhasap1)
        Me.PanelControl1.Controls.Add(Me.lblInfoTipoIvaDistinto)
        Me.PanelControl1.Controls.Add(Me.slueEspacio)
        Me.PanelControl1.Controls.Add(Me.slueDomiEnvio)
        Me.PanelControl1.Controls.Add(Me.dtFecha)
        Me.PanelControl1.Controls.Add(Me.slueUsuario)
        Me.PanelControl1.Controls.Add(Me.txtTelfono1)
        Me.PanelControl1.Controls.Add(Me.txtTelfono2)
        Me.PanelControl1.Controls.Add(Me.cmdInfoEvento)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Location = New System.Drawing.Point(23, 21)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1066, 403)
        Me.PanelControl1.TabIndex = 2470
        '
        'bbPreCli
        '
        Me.bbPreCli.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbPreCli.Appearance.Options.UseFont = True
        Me.bbPreCli.DropDownControl = Me.PopupMenu1
        Me.bbPreCli.ImageOptions.SvgImage = CType(resources.GetObject("bbPreCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbPreCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.bbPreCli.Location = New System.Drawing.Point(6, 179)
        Me.bbPreCli.Name = "bbPreCli"
        Me.bbPreCli.Size = New System.Drawing.Size(127, 42)
        Me.bbPreCli.TabIndex = 2470
        Me.bbPreCli.Text = "Presupuesto"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbPedCli), New DevExpress.XtraBars.LinkPersistInfo(Me.bbAlbCli), New DevExpress.XtraBars.LinkPersistInfo(Me.bbFacCli), New DevExpress.XtraBars.LinkPersistInfo(Me.bbPreOtrosCli), New DevExpress.XtraBars.LinkPersistInfo(Me.bbPrePro), New DevExpress.XtraBars.LinkPersistInfo(Me.bbPedPro), New DevExpress.XtraBars.LinkPersistInfo(Me.bbAlbPro), New DevExpress.XtraBars.LinkPersistInfo(Me.bbFacPro)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'cmdGuardarSalir
        '
        Me.cmdGuardarSalir.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdGuardarSalir.Appearance.Options.UseFont = True
        Me.cmdGuardarSalir.Appearance.Options.UseTextOptions = True
        Me.cmdGuardarSalir.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdGuardarSalir.ImageOptions.SvgImage = CType(resources.GetObject("cmdGuardarSalir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGuardarSalir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGuardarSalir.Location = New System.Drawing.Point(6, 5)
        Me.cmdGuardarSalir.Name = "cmdGuardarSalir"
        Me.cmdGuardarSalir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdGuardarSalir.Size = New System.Drawing.Size(127, 42)
        Me.cmdGuardarSalir.TabIndex = 2457
        Me.cmdGuardarSalir.Text = "Guardar y Salir"
        '
        'cmdGuardar
        '
        Me.cmdGuardar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdGuardar.Appearance.Options.UseFont = True
        Me.cmdGuardar.Appearance.Options.UseTextOptions = True
        Me.cmdGuardar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdGuardar.ImageOptions.SvgImage = CType(resources.GetObject("cmdGuardar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGuardar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGuardar.Location = New System.Drawing.Point(6, 55)
        Me.cmdGuardar.Name = "cmdGuardar"
        Me.cmdGuardar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdGuardar.Size = New System.Drawing.Size(127, 42)
        Me.cmdGuardar.TabIndex = 2458
        Me.cmdGuardar.Text = "Guardar"
        '
        'PanelBodas
        '
        Me.PanelBodas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBodas.Controls.Add(Me.txtImportePropuesto)
        Me.PanelBodas.Controls.Add(Me.slueWP)
        Me.PanelBodas.Controls.Add(Me.chkNoche)
        Me.PanelBodas.Controls.Add(Me.txtDisckJokey)
        Me.PanelBodas.Controls.Add(Me.txtCodServicio)
        Me.PanelBodas.Controls.Add(Me.chkDia)
        Me.PanelBodas.Controls.Add(Me.chkCeremonia)
        Me.PanelBodas.Controls.Add(Me.txtFotografo)
        Me.PanelBodas.Controls.Add(Me.txtPax)
        Me.PanelBodas.Location = New System.Drawing.Point(667, 225)
        Me.PanelBodas.Name = "PanelBodas"
        Me.PanelBodas.Size = New System.Drawing.Size(394, 173)
        Me.PanelBodas.TabIndex = 2471
        '
        'slueWP
        '
        Me.slueWP.EditValue = " "
        Me.slueWP.Location = New System.Drawing.Point(0, 3)
        Me.slueWP.Name = "slueWP"
        Me.slueWP.Properties.AdvancedModeOptions.Label = "Wedding Planner:"
        Me.slueWP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueWP.Properties.Appearance.Options.UseFont = True
        Me.slueWP.Properties.AutoHeight = False
        Me.slueWP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueWP.Properties.NullText = ""
        Me.slueWP.Properties.PopupView = Me.slueWPView
        Me.slueWP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueWP.Size = New System.Drawing.Size(325, 34)
        Me.slueWP.TabIndex = 1717
        '
        'slueWPView
        '
        Me.slueWPView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueWPView.Name = "slueWPView"
        Me.slueWPView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueWPView.OptionsView.ShowGroupPanel = False
        '
        'chkNoche
        '
        Me.chkNoche.EnterMoveNextControl = True
        Me.chkNoche.Location = New System.Drawing.Point(108, 145)
        Me.chkNoche.Name = "chkNoche"
        Me.chkNoche.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoche.Properties.Appearance.Options.UseFont = True
        Me.chkNoche.Properties.Caption = "Evento de Noche"
        Me.chkNoche.Size = New System.Drawing.Size(123, 20)
        Me.chkNoche.TabIndex = 2448
        Me.chkNoche.Tag = ""
        '
        'txtDisckJokey
        '
        Me.txtDisckJokey.EditValue = ""
        Me.txtDisckJokey.EnterMoveNextControl = True
        Me.txtDisckJokey.Location = New System.Drawing.Point(0, 37)
        Me.txtDisckJokey.Name = "txtDisckJokey"
        Me.txtDisckJokey.Properties.AdvancedModeOptions.Label = "DJ Principal:"
        Me.txtDisckJokey.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisckJokey.Properties.Appearance.Options.UseFont = True
        Me.txtDisckJokey.Properties.AutoHeight = False
        Me.txtDisckJokey.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDisckJokey.Size = New System.Drawing.Size(325, 34)
        Me.txtDisckJokey.TabIndex = 15
        '
        'txtCodServicio
        '
        Me.txtCodServicio.EditValue = ""
        Me.txtCodServicio.Location = New System.Drawing.Point(261, 137)
        Me.txtCodServicio.Name = "txtCodServicio"
        Me.txtCodServicio.Properties.AdvancedModeOptions.Label = "Código Servicio:"
        Me.txtCodServicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodServicio.Properties.Appearance.Options.UseFont = True
        Me.txtCodServicio.Properties.AutoHeight = False
        Me.txtCodServicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodServicio.Size = New System.Drawing.Size(133, 36)
        Me.txtCodServicio.TabIndex = 1799
        '
        'chkDia
        '
        Me.chkDia.EnterMoveNextControl = True
        Me.chkDia.Location = New System.Drawing.Point(0, 145)
        Me.chkDia.Name = "chkDia"
        Me.chkDia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDia.Properties.Appearance.Options.UseFont = True
        Me.chkDia.Properties.Caption = "Evento de Día"
        Me.chkDia.Size = New System.Drawing.Size(102, 20)
        Me.chkDia.TabIndex = 2447
        Me.chkDia.Tag = ""
        '
        'chkCeremonia
        '
        Me.chkCeremonia.EnterMoveNextControl = True
        Me.chkCeremonia.Location = New System.Drawing.Point(59, 112)
        Me.chkCeremonia.Name = "chkCeremonia"
        Me.chkCeremonia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCeremonia.Properties.Appearance.Options.UseFont = True
        Me.chkCeremonia.Properties.Caption = "Ceremonia"
        Me.chkCeremonia.Size = New System.Drawing.Size(88, 20)
        Me.chkCeremonia.TabIndex = 18
        Me.chkCeremonia.Tag = ""
        '
        'txtFotografo
        '
        Me.txtFotografo.EditValue = ""
        Me.txtFotografo.EnterMoveNextControl = True
        Me.txtFotografo.Location = New System.Drawing.Point(0, 71)
        Me.txtFotografo.Name = "txtFotografo"
        Me.txtFotografo.Properties.AdvancedModeOptions.Label = "DJ Provisional:"
        Me.txtFotografo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFotografo.Properties.Appearance.Options.UseFont = True
        Me.txtFotografo.Properties.AutoHeight = False
        Me.txtFotografo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtFotografo.Size = New System.Drawing.Size(325, 34)
        Me.txtFotografo.TabIndex = 16
        '
        'txtPax
        '
        Me.txtPax.EditValue = ""
        Me.txtPax.EnterMoveNextControl = True
        Me.txtPax.Location = New System.Drawing.Point(0, 105)
        Me.txtPax.Name = "txtPax"
        Me.txtPax.Properties.AccessibleName = "Entero"
        Me.txtPax.Properties.AdvancedModeOptions.Label = "PAX:"
        Me.txtPax.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPax.Properties.Appearance.Options.UseFont = True
        Me.txtPax.Properties.AutoHeight = False
        Me.txtPax.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPax.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPax.Properties.MaskSettings.Set("mask", "d")
        Me.txtPax.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPax.Size = New System.Drawing.Size(53, 34)
        Me.txtPax.TabIndex = 17
        Me.txtPax.Tag = ""
        '
        'txtLugar
        '
        Me.txtLugar.EditValue = ""
        Me.txtLugar.Location = New System.Drawing.Point(302, 266)
        Me.txtLugar.Name = "txtLugar"
        Me.txtLugar.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLugar.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLugar.Properties.AdvancedModeOptions.Label = "Dirección del Evento / Espacio:"
        Me.txtLugar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLugar.Properties.Appearance.Options.UseFont = True
        Me.txtLugar.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLugar.Size = New System.Drawing.Size(315, 60)
        Me.txtLugar.TabIndex = 2469
        Me.txtLugar.Tag = "memAnotaciones"
        Me.txtLugar.ToolTipTitle = "Observaciones Internas"
        '
        'lblColorEtapa
        '
        Me.lblColorEtapa.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblColorEtapa.Appearance.Options.UseFont = True
        Me.lblColorEtapa.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblColorEtapa.Location = New System.Drawing.Point(356, 15)
        Me.lblColorEtapa.Name = "lblColorEtapa"
        Me.lblColorEtapa.Size = New System.Drawing.Size(273, 11)
        Me.lblColorEtapa.TabIndex = 2455
        '
        'dtFechaFin
        '
        Me.dtFechaFin.EditValue = ""
        Me.dtFechaFin.EnterMoveNextControl = True
        Me.dtFechaFin.Location = New System.Drawing.Point(384, 44)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.AdvancedModeOptions.Label = "F. Fin:"
        Me.dtFechaFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaFin.Properties.Appearance.Options.UseFont = True
        Me.dtFechaFin.Properties.AutoHeight = False
        Me.dtFechaFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Fluent
        Me.dtFechaFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaFin.Properties.EditFormat.FormatString = ""
        Me.dtFechaFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.UseReadOnlyAppearance = False
        Me.dtFechaFin.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFechaFin.Size = New System.Drawing.Size(82, 36)
        Me.dtFechaFin.TabIndex = 2
        Me.dtFechaFin.Tag = ""
        '
        'cmdCambiarCliente
        '
        Me.cmdCambiarCliente.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCambiarCliente.Appearance.Options.UseFont = True
        Me.cmdCambiarCliente.ImageOptions.SvgImage = CType(resources.GetObject("cmdCambiarCliente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCambiarCliente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCambiarCliente.Location = New System.Drawing.Point(279, 122)
        Me.cmdCambiarCliente.Name = "cmdCambiarCliente"
        Me.cmdCambiarCliente.Size = New System.Drawing.Size(22, 36)
        ToolTipTitleItem7.Text = "Acción:"
        ToolTipItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem7.ImageOptions.SvgImageColorizationMode = DevExpress.Utils.SvgImageColorizationMode.Full
        ToolTipItem7.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem7.Text = "Cambiar Cliente"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.cmdCambiarCliente.SuperTip = SuperToolTip7
        Me.cmdCambiarCliente.TabIndex = 1719
        Me.cmdCambiarCliente.Visible = False
        '
        'txtInfoDomicilio
        '
        Me.txtInfoDomicilio.EditValue = ""
        Me.txtInfoDomicilio.EnterMoveNextControl = True
        Me.txtInfoDomicilio.Location = New System.Drawing.Point(302, 158)
        Me.txtInfoDomicilio.Name = "txtInfoDomicilio"
        Me.txtInfoDomicilio.Properties.AccessibleDescription = "BORRAR TEXTO"
        Me.txtInfoDomicilio.Properties.AccessibleName = ""
        Me.txtInfoDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio / Concejalía:"
        Me.txtInfoDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtInfoDomicilio.Properties.AutoHeight = False
        Me.txtInfoDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtInfoDomicilio.Size = New System.Drawing.Size(315, 36)
        Me.txtInfoDomicilio.TabIndex = 6
        Me.txtInfoDomicilio.Tag = ""
        '
        'txtSolicitadoPor
        '
        Me.txtSolicitadoPor.EditValue = ""
        Me.txtSolicitadoPor.EnterMoveNextControl = True
        Me.txtSolicitadoPor.Location = New System.Drawing.Point(302, 326)
        Me.txtSolicitadoPor.Name = "txtSolicitadoPor"
        Me.txtSolicitadoPor.Properties.AdvancedModeOptions.Label = "Contacto Principal:"
        Me.txtSolicitadoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSolicitadoPor.Properties.Appearance.Options.UseFont = True
        Me.txtSolicitadoPor.Properties.AutoHeight = False
        Me.txtSolicitadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSolicitadoPor.Size = New System.Drawing.Size(167, 36)
        Me.txtSolicitadoPor.TabIndex = 11
        '
        'picFoto
        '
        Me.picFoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFoto.Location = New System.Drawing.Point(5, 266)
        Me.picFoto.Name = "picFoto"
        Me.picFoto.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picFoto.Properties.Appearance.Options.UseBackColor = True
        Me.picFoto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picFoto.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.picFoto.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picFoto.Properties.ShowMenu = False
        Me.picFoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.picFoto.Size = New System.Drawing.Size(295, 132)
        Me.picFoto.TabIndex = 1444
        Me.picFoto.Tag = "imgFoto"
        '
        'cmdAltaEspacio
        '
        Me.cmdAltaEspacio.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdAltaEspacio.Appearance.Options.UseFont = True
        Me.cmdAltaEspacio.ImageOptions.SvgImage = CType(resources.GetObject("cmdAltaEspacio.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAltaEspacio.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAltaEspacio.Location = New System.Drawing.Point(639, 266)
        Me.cmdAltaEspacio.Name = "cmdAltaEspacio"
        Me.cmdAltaEspacio.Size = New System.Drawing.Size(22, 60)
        ToolTipTitleItem11.Text = "Acción:"
        ToolTipItem11.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem11.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem11.Text = "Nuevo Espacio"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.cmdAltaEspacio.SuperTip = SuperToolTip11
        Me.cmdAltaEspacio.TabIndex = 1800
        '
        'cmdNuevoCliente
        '
        Me.cmdNuevoCliente.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdNuevoCliente.Appearance.Options.UseFont = True
        Me.cmdNuevoCliente.ImageOptions.SvgImage = CType(resources.GetObject("cmdNuevoCliente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdNuevoCliente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdNuevoCliente.Location = New System.Drawing.Point(639, 122)
        Me.cmdNuevoCliente.Name = "cmdNuevoCliente"
        Me.cmdNuevoCliente.Size = New System.Drawing.Size(22, 36)
        ToolTipTitleItem12.Text = "Acción:"
        ToolTipItem12.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem12.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem12.Text = "Nuevo Cliente"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.cmdNuevoCliente.SuperTip = SuperToolTip12
        Me.cmdNuevoCliente.TabIndex = 1798
        '
        'slueCliente
        '
        Me.slueCliente.EditValue = " "
        Me.slueCliente.Location = New System.Drawing.Point(302, 122)
        Me.slueCliente.Name = "slueCliente"
        Me.slueCliente.Properties.AdvancedModeOptions.Label = "Cliente:"
        Me.slueCliente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueCliente.Properties.Appearance.Options.UseFont = True
        Me.slueCliente.Properties.AutoHeight = False
        Me.slueCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCliente.Properties.NullText = ""
        Me.slueCliente.Properties.PopupView = Me.slueViewNombre
        Me.slueCliente.Properties.ShowClearButton = False
        Me.slueCliente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueCliente.Size = New System.Drawing.Size(334, 36)
        Me.slueCliente.TabIndex = 5
        '
        'slueViewNombre
        '
        Me.slueViewNombre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewNombre.Name = "slueViewNombre"
        Me.slueViewNombre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombre.OptionsView.ShowGroupPanel = False
        '
        'cmdWhasap2
        '
        Me.cmdWhasap2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWhasap2.Appearance.Options.UseFont = True
        Me.cmdWhasap2.ImageOptions.Image = CType(resources.GetObject("cmdWhasap2.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdWhasap2.Location = New System.Drawing.Point(604, 368)
        Me.cmdWhasap2.Name = "cmdWhasap2"
        Me.cmdWhasap2.Size = New System.Drawing.Size(22, 23)
        Me.cmdWhasap2.TabIndex = 1627
        Me.cmdWhasap2.Visible = False
        '
        'slueGrupos
        '
        Me.slueGrupos.EditValue = " "
        Me.slueGrupos.Location = New System.Drawing.Point(302, 5)
        Me.slueGrupos.Name = "slueGrupos"
        Me.slueGrupos.Properties.AdvancedModeOptions.Label = "ETAPA:"
        Me.slueGrupos.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueGrupos.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.slueGrupos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueGrupos.Properties.Appearance.Options.UseFont = True
        Me.slueGrupos.Properties.AutoHeight = False
        Me.slueGrupos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupos.Properties.NullText = ""
        Me.slueGrupos.Properties.PopupView = Me.slueGruposView
        Me.slueGrupos.Properties.ShowClearButton = False
        Me.slueGrupos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueGrupos.Size = New System.Drawing.Size(334, 39)
        Me.slueGrupos.TabIndex = 0
        '
        'slueGruposView
        '
        Me.slueGruposView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueGruposView.Name = "slueGruposView"
        Me.slueGruposView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueGruposView.OptionsView.ShowGroupPanel = False
        '
        'txtEmail
        '
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(469, 326)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AdvancedModeOptions.Label = "E-mail:"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEmail.Size = New System.Drawing.Size(167, 36)
        Me.txtEmail.TabIndex = 12
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(667, 5)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.Label = "Notas Documentos:"
        Me.memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Size = New System.Drawing.Size(394, 153)
        Me.memObservaciones.TabIndex = 1715
        Me.memObservaciones.Tag = "memNotas"
        Me.memObservaciones.ToolTipTitle = "Notas del Documento"
        '
        'memObservacionesEvento
        '
        Me.memObservacionesEvento.EditValue = ""
        Me.memObservacionesEvento.Location = New System.Drawing.Point(667, 266)
        Me.memObservacionesEvento.Name = "memObservacionesEvento"
        Me.memObservacionesEvento.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservacionesEvento.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservacionesEvento.Properties.AdvancedModeOptions.Label = "Observaciones Producción:"
        Me.memObservacionesEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservacionesEvento.Properties.Appearance.Options.UseFont = True
        Me.memObservacionesEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservacionesEvento.Size = New System.Drawing.Size(394, 132)
        Me.memObservacionesEvento.TabIndex = 2448
        Me.memObservacionesEvento.Tag = "memNotas"
        Me.memObservacionesEvento.ToolTipTitle = "Notas del Documento"
        '
        'slueEvento
        '
        Me.slueEvento.EditValue = " "
        Me.slueEvento.Location = New System.Drawing.Point(302, 230)
        Me.slueEvento.Name = "slueEvento"
        Me.slueEvento.Properties.AdvancedModeOptions.Label = "Tipo de Evento / Cliente:"
        Me.slueEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEvento.Properties.Appearance.Options.UseFont = True
        Me.slueEvento.Properties.AutoHeight = False
        Me.slueEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEvento.Properties.NullText = ""
        Me.slueEvento.Properties.PopupView = Me.slueEventoView
        Me.slueEvento.Properties.ShowClearButton = False
        Me.slueEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEvento.Size = New System.Drawing.Size(334, 36)
        Me.slueEvento.TabIndex = 8
        '
        'slueEventoView
        '
        Me.slueEventoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEventoView.Name = "slueEventoView"
        Me.slueEventoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEventoView.OptionsView.ShowGroupPanel = False
        '
        'txtNombre
        '
        Me.txtNombre.EditValue = ""
        Me.txtNombre.Location = New System.Drawing.Point(302, 80)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.AdvancedModeOptions.Label = "EVENTO:"
        Me.txtNombre.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombre.Size = New System.Drawing.Size(334, 42)
        Me.txtNombre.TabIndex = 5
        '
        'btnDomicilios
        '
        Me.btnDomicilios.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDomicilios.Appearance.Options.UseFont = True
        Me.btnDomicilios.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnDomicilios.ImageOptions.SvgImage = CType(resources.GetObject("btnDomicilios.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDomicilios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnDomicilios.Location = New System.Drawing.Point(279, 158)
        Me.btnDomicilios.Name = "btnDomicilios"
        Me.btnDomicilios.Size = New System.Drawing.Size(22, 36)
        '
        'frmCRM_II
        '
        Me.AcceptButton = Me.cmdAceptarFechas
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1938, 904)
        Me.DoubleBuffered = True
        Me.Name = "frmCRM_II"
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstProcesos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBeneficios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBodas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueWP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueWPView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoche.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDisckJokey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodServicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCeremonia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFotografo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPax.Properties.MaskSettings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLugar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties.MaskSettings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSolicitadoPor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservacionesEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
