Partial Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOperarios))
        Me.PanelControl1.Controls.Add(Me.chkVP)
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Controls.Add(Me.chkActivo)
        Me.PanelControl1.Controls.Add(Me.chkCamara)
        Me.PanelControl1.Controls.Add(Me.LabelControl31)
        Me.PanelControl1.Controls.Add(Me.chkSonido)
        Me.PanelControl1.Controls.Add(Me.chkConductor)
        Me.PanelControl1.Controls.Add(Me.chkIluminacion)
        Me.PanelControl1.Controls.Add(Me.chkElectrico)
        Me.PanelControl1.Controls.Add(Me.slueProfesion2)
        Me.PanelControl1.Controls.Add(Me.chkMaquinista)
        Me.PanelControl1.Controls.Add(Me.chkAudiovisual)
        Me.PanelControl1.Controls.Add(Me.chkRigging)
        Me.PanelControl1.Controls.Add(Me.chkGrua)
        Me.PanelControl1.Controls.Add(Me.LabelControl26)
        Me.PanelControl1.Controls.Add(Me.chkTorista)
        Me.PanelControl1.Controls.Add(Me.btnNomina)
        Me.PanelControl1.Controls.Add(Me.LabelControl20)
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.txtPrecioDia)
        Me.PanelControl1.Controls.Add(Me.txtPrecioHora)
        Me.PanelControl1.Controls.Add(Me.txtSalario)
        Me.PanelControl1.Controls.Add(Me.txtHM)
        Me.PanelControl1.Controls.Add(Me.txtHT)
        Me.PanelControl1.Controls.Add(Me.LabelControl27)
        Me.PanelControl1.Controls.Add(Me.LabelControl24)
        Me.PanelControl1.Controls.Add(Me.LabelControl25)
        Me.PanelControl1.Controls.Add(Me.LabelControl28)
        Me.PanelControl1.Controls.Add(Me.txtPrecioHoraExtra)
        Me.PanelControl1.Controls.Add(Me.txtPrecioKm)
        Me.PanelControl1.Controls.Add(Me.txtDietas)
        Me.PanelControl1.Controls.Add(Me.LabelControl41)
        Me.PanelControl1.Controls.Add(Me.LabelControl22)
        Me.PanelControl1.Controls.Add(Me.LabelControl9)
        Me.PanelControl1.Controls.Add(Me.cmdBanco)
        Me.PanelControl1.Controls.Add(Me.slueIdBanco)
        Me.PanelControl1.Controls.Add(Me.txtInfoBanco)
        Me.PanelControl1.Controls.Add(Me.RatingControl1)
        Me.PanelControl1.Controls.Add(Me.txtApodo)
        Me.PanelControl1.Controls.Add(Me.LabelControl40)
        Me.PanelControl1.Controls.Add(Me.slueProfesion)
        Me.PanelControl1.Controls.Add(Me.LabelControl56)
        Me.PanelControl1.Controls.Add(Me.LabelControl19)
        Me.PanelControl1.Controls.Add(Me.LabelControl18)
        Me.PanelControl1.Controls.Add(Me.LabelControl17)
        Me.PanelControl1.Controls.Add(Me.LabelControl16)
        Me.PanelControl1.Controls.Add(Me.cboEstadoCivil)
        Me.PanelControl1.Controls.Add(Me.dtpFechaN)
        Me.PanelControl1.Controls.Add(Me.txtSS)
        Me.PanelControl1.Controls.Add(Me.txtCategoria)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl15)
        Me.PanelControl1.Controls.Add(Me.dtpFecBaja)
        Me.PanelControl1.Controls.Add(Me.dtpFecAlta)
        Me.PanelControl1.Controls.Add(Me.LabelControl11)
        Me.PanelControl1.Controls.Add(Me.txtApellidos)
        Me.PanelControl1.Controls.Add(Me.txtCif)
        Me.PanelControl1.Controls.Add(Me.txtCodigo)
        Me.PanelControl1.Controls.Add(Me.txtNombre)
        Me.PanelControl1.Controls.Add(Me.LabelControl80)
        Me.PanelControl1.Controls.Add(Me.LabelControl51)
        Me.PanelControl1.Controls.Add(Me.LabelControl23)
        Me.PanelControl1.Controls.Add(Me.dtFechaAlta)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.txtMovil)
        Me.PanelControl1.Controls.Add(Me.txtDomicilio)
        Me.PanelControl1.Controls.Add(Me.txtCodPos)
        Me.PanelControl1.Controls.Add(Me.txtFax)
        Me.PanelControl1.Controls.Add(Me.txtPoblacion)
        Me.PanelControl1.Controls.Add(Me.txtTel)
        Me.PanelControl1.Controls.Add(Me.txtProvincia)
        Me.PanelControl1.Controls.Add(Me.txtPais)
        Me.PanelControl1.Controls.Add(Me.txtEmail)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 83)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1782, 260)
        Me.PanelControl1.TabIndex = 272
        '
        'chkEnPlantilla
        '
        Me.chkEnPlantilla.Location = New System.Drawing.Point(1174, 175)
        Me.chkEnPlantilla.Name = "chkEnPlantilla"
        Me.chkEnPlantilla.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnPlantilla.Properties.Appearance.Options.UseFont = True
        Me.chkEnPlantilla.Properties.Appearance.Options.UseTextOptions = True
        Me.chkEnPlantilla.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkEnPlantilla.Properties.AutoHeight = False
        Me.chkEnPlantilla.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkEnPlantilla.Properties.Caption = "En Plantilla"
        Me.chkEnPlantilla.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkEnPlantilla.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkEnPlantilla.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkEnPlantilla.Size = New System.Drawing.Size(128, 18)
        Me.chkEnPlantilla.TabIndex = 1891
        Me.chkEnPlantilla.Tag = "bolEnPlantilla"
        Me.chkEnPlantilla.ToolTipTitle = "En Plantilla"
        '
        'slueUsuario
        '
        Me.slueUsuario.EditValue = " "
        Me.slueUsuario.Location = New System.Drawing.Point(1174, 203)
        Me.slueUsuario.Name = "slueUsuario"
        Me.slueUsuario.Properties.AdvancedModeOptions.Label = "Usuario Vinculado:"
        Me.slueUsuario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueUsuario.Properties.Appearance.Options.UseFont = True
        Me.slueUsuario.Properties.AutoHeight = False
        Me.slueUsuario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueUsuario.Properties.NullText = ""
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueUsuario.Size = New System.Drawing.Size(144, 36)
        Me.slueUsuario.TabIndex = 1890
        Me.slueUsuario.Tag = "numCdUsuario"
        Me.slueUsuario.ToolTipTitle = "Usuario Vinculado a Documentos"
        '
        'slueUsuarioView
        '
        Me.slueUsuarioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueUsuarioView.Name = "slueUsuarioView"
        Me.slueUsuarioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueUsuarioView.OptionsView.ShowGroupPanel = False
        '
        'txtDiasVacacion
        '
        Me.txtDiasVacacion.EditValue = 0
        Me.txtDiasVacacion.EnterMoveNextControl = True
        Me.txtDiasVacacion.Location = New System.Drawing.Point(1095, 216)
        Me.txtDiasVacacion.Name = "txtDiasVacacion"
        Me.txtDiasVacacion.Properties.AccessibleName = "Entero"
        Me.txtDiasVacacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiasVacacion.Properties.Appearance.Options.UseFont = True
        Me.txtDiasVacacion.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDiasVacacion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDiasVacacion.Properties.AutoHeight = False
        Me.txtDiasVacacion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDiasVacacion.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDiasVacacion.Properties.MaskSettings.Set("mask", "d")
        Me.txtDiasVacacion.Size = New System.Drawing.Size(60, 23)
        Me.txtDiasVacacion.TabIndex = 1794
        Me.txtDiasVacacion.Tag = "numDiasVacacion"
        Me.txtDiasVacacion.ToolTipTitle = "Días de Vacaciones"
        '
        'chkPC
        '
        Me.chkPC.Location = New System.Drawing.Point(1174, 29)
        Me.chkPC.Name = "chkPC"
        Me.chkPC.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPC.Properties.Appearance.Options.UseFont = True
        Me.chkPC.Properties.AutoHeight = False
        Me.chkPC.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkPC.Properties.Caption = "Permiso de Conducir"
        Me.chkPC.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkPC.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkPC.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkPC.Size = New System.Drawing.Size(144, 18)
        Me.chkPC.TabIndex = 31
        Me.chkPC.Tag = "bolPC"
        Me.chkPC.ToolTipTitle = "Permiso de Conducir"
        '
        'chkRevisiones
        '
        Me.chkRevisiones.Location = New System.Drawing.Point(1174, 70)
        Me.chkRevisiones.Name = "chkRevisiones"
        Me.chkRevisiones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRevisiones.Properties.Appearance.Options.UseFont = True
        Me.chkRevisiones.Properties.AutoHeight = False
        Me.chkRevisiones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkRevisiones.Properties.Caption = "Revisiones Médicas"
        Me.chkRevisiones.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkRevisiones.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkRevisiones.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkRevisiones.Size = New System.Drawing.Size(128, 18)
        Me.chkRevisiones.TabIndex = 33
        Me.chkRevisiones.Tag = "bolRevisiones"
        Me.chkRevisiones.ToolTipTitle = "Revisiones Médicas"
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl42.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl42.Appearance.Options.UseFont = True
        Me.LabelControl42.Appearance.Options.UseForeColor = True
        Me.LabelControl42.Location = New System.Drawing.Point(1579, 17)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl42.TabIndex = 1716
        Me.LabelControl42.Text = "Experiencia en:"
        '
        'chkCursos
        '
        Me.chkCursos.Location = New System.Drawing.Point(1174, 91)
        Me.chkCursos.Name = "chkCursos"
        Me.chkCursos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCursos.Properties.Appearance.Options.UseFont = True
        Me.chkCursos.Properties.AutoHeight = False
        Me.chkCursos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkCursos.Properties.Caption = "Cursos"
        Me.chkCursos.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCursos.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCursos.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCursos.Size = New System.Drawing.Size(81, 18)
        Me.chkCursos.TabIndex = 34
        Me.chkCursos.Tag = "bolCursos"
        Me.chkCursos.ToolTipTitle = "Cursos"
        '
        'memNotas
        '
        Me.memNotas.Location = New System.Drawing.Point(1349, 23)
        Me.memNotas.Name = "memNotas"
        Me.memNotas.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.memNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memNotas.Properties.Appearance.Options.UseFont = True
        Me.memNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Size = New System.Drawing.Size(212, 216)
        Me.memNotas.TabIndex = 38
        Me.memNotas.Tag = "memNotas"
        Me.memNotas.ToolTipTitle = "Observaciones"
        '
        'chkAutonomo
        '
        Me.chkAutonomo.Location = New System.Drawing.Point(1174, 133)
        Me.chkAutonomo.Name = "chkAutonomo"
        Me.chkAutonomo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutonomo.Properties.Appearance.Options.UseFont = True
        Me.chkAutonomo.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAutonomo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkAutonomo.Properties.AutoHeight = False
        Me.chkAutonomo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkAutonomo.Properties.Caption = "Autónomo"
        Me.chkAutonomo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAutonomo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkAutonomo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkAutonomo.Size = New System.Drawing.Size(128, 18)
        Me.chkAutonomo.TabIndex = 1444
        Me.chkAutonomo.Tag = "bolAutonomo"
        Me.chkAutonomo.ToolTipTitle = "Autónomo"
        '
        'picFoto
        '
        Me.picFoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFoto.EditValue = resources.GetObject("picFoto.EditValue")
        Me.picFoto.Location = New System.Drawing.Point(41, 23)
        Me.picFoto.Name = "picFoto"
        Me.picFoto.Properties.InitialImageOptions.Image = CType(resources.GetObject("picFoto.Properties.InitialImageOptions.Image"), System.Drawing.Image)
        Me.picFoto.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picFoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picFoto.Size = New System.Drawing.Size(193, 224)
        Me.picFoto.TabIndex = 1792
        Me.picFoto.Tag = "imgFoto"
        '
        'chkFreelance
        '
        Me.chkFreelance.Location = New System.Drawing.Point(1174, 154)
        Me.chkFreelance.Name = "chkFreelance"
        Me.chkFreelance.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFreelance.Properties.Appearance.Options.UseFont = True
        Me.chkFreelance.Properties.Appearance.Options.UseTextOptions = True
        Me.chkFreelance.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkFreelance.Properties.AutoHeight = False
        Me.chkFreelance.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkFreelance.Properties.Caption = "Freelance"
        Me.chkFreelance.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkFreelance.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkFreelance.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkFreelance.Size = New System.Drawing.Size(128, 18)
        Me.chkFreelance.TabIndex = 1725
        Me.chkFreelance.Tag = "bolFreelance"
        Me.chkFreelance.ToolTipTitle = "Freelance"
        '
        'chkRecursoPreventivo
        '
        Me.chkRecursoPreventivo.Location = New System.Drawing.Point(1579, 216)
        Me.chkRecursoPreventivo.Name = "chkRecursoPreventivo"
        Me.chkRecursoPreventivo.Properties.AutoHeight = False
        Me.chkRecursoPreventivo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkRecursoPreventivo.Properties.Caption = "Recurso Preventivo"
        Me.chkRecursoPreventivo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkRecursoPreventivo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkRecursoPreventivo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkRecursoPreventivo.Size = New System.Drawing.Size(125, 17)
        Me.chkRecursoPreventivo.TabIndex = 1721
        Me.chkRecursoPreventivo.Tag = "bolRecPreventivo"
        Me.chkRecursoPreventivo.ToolTipTitle = "Recurso Preventivo"
        '
        'chkVP
        '
        Me.chkVP.Location = New System.Drawing.Point(1174, 50)
        Me.chkVP.Name = "chkVP"
        Me.chkVP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVP.Properties.Appearance.Options.UseFont = True
        Me.chkVP.Properties.AutoHeight = False
        Me.chkVP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkVP.Properties.Caption = "Vehículo Propio"
        Me.chkVP.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkVP.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkVP.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkVP.Size = New System.Drawing.Size(124, 17)
        Me.chkVP.TabIndex = 32
        Me.chkVP.Tag = "bolVP"
        Me.chkVP.ToolTipTitle = "Vehículo Propio"
        '
        'LabelControl10
        '
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl10.LineVisible = True
        Me.LabelControl10.Location = New System.Drawing.Point(2, 251)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(1778, 6)
        Me.LabelControl10.TabIndex = 1791
        '
        'chkActivo
        '
        Me.chkActivo.Location = New System.Drawing.Point(1174, 112)
        Me.chkActivo.Name = "chkActivo"
        Me.chkActivo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActivo.Properties.Appearance.Options.UseFont = True
        Me.chkActivo.Properties.Appearance.Options.UseTextOptions = True
        Me.chkActivo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkActivo.Properties.AutoHeight = False
        Me.chkActivo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkActivo.Properties.Caption = "Operario Activo"
        Me.chkActivo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkActivo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkActivo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkActivo.Size = New System.Drawing.Size(128, 18)
        Me.chkActivo.TabIndex = 35
        Me.chkActivo.Tag = "bolActivo"
        Me.chkActivo.ToolTipTitle = "Operario Activo"
        '
        'chkCamara
        '
        Me.chkCamara.Location = New System.Drawing.Point(1579, 108)
        Me.chkCamara.Name = "chkCamara"
        Me.chkCamara.Properties.AutoHeight = False
        Me.chkCamara.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkCamara.Properties.Caption = "Cámara"
        Me.chkCamara.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCamara.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCamara.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCamara.Size = New System.Drawing.Size(125, 17)
        Me.chkCamara.TabIndex = 1714
        Me.chkCamara.Tag = "bolCamara"
        Me.chkCamara.ToolTipTitle = "Cámara"
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl31.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl31.Appearance.Options.UseBackColor = True
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.Appearance.Options.UseForeColor = True
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl31.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl31.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl31.Location = New System.Drawing.Point(2, 257)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(1778, 1)
        Me.LabelControl31.TabIndex = 1790
        Me.LabelControl31.Tag = ""
        '
        'chkSonido
        '
        Me.chkSonido.Location = New System.Drawing.Point(1579, 36)
        Me.chkSonido.Name = "chkSonido"
        Me.chkSonido.Properties.AutoHeight = False
        Me.chkSonido.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkSonido.Properties.Caption = "Sonido"
        Me.chkSonido.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSonido.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSonido.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSonido.Size = New System.Drawing.Size(125, 17)
        Me.chkSonido.TabIndex = 1710
        Me.chkSonido.Tag = "bolSonido"
        Me.chkSonido.ToolTipTitle = "Sonido"
        '
        'chkConductor
        '
        Me.chkConductor.Location = New System.Drawing.Point(1579, 162)
        Me.chkConductor.Name = "chkConductor"
        Me.chkConductor.Properties.AutoHeight = False
        Me.chkConductor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkConductor.Properties.Caption = "Conductor"
        Me.chkConductor.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkConductor.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkConductor.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkConductor.Size = New System.Drawing.Size(125, 17)
        Me.chkConductor.TabIndex = 1718
        Me.chkConductor.Tag = "bolConductor"
        Me.chkConductor.ToolTipTitle = "Conductor"
        '
        'chkIluminacion
        '
        Me.chkIluminacion.Location = New System.Drawing.Point(1579, 54)
        Me.chkIluminacion.Name = "chkIluminacion"
        Me.chkIluminacion.Properties.AutoHeight = False
        Me.chkIluminacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkIluminacion.Properties.Caption = "Iluminación"
        Me.chkIluminacion.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkIluminacion.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkIluminacion.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkIluminacion.Size = New System.Drawing.Size(125, 17)
        Me.chkIluminacion.TabIndex = 1711
        Me.chkIluminacion.Tag = "bolIluminacion"
        Me.chkIluminacion.ToolTipTitle = "Iluminación"
        '
        'chkElectrico
        '
        Me.chkElectrico.Location = New System.Drawing.Point(1579, 90)
        Me.chkElectrico.Name = "chkElectrico"
        Me.chkElectrico.Properties.AutoHeight = False
        Me.chkElectrico.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkElectrico.Properties.Caption = "Eléctrico"
        Me.chkElectrico.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkElectrico.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkElectrico.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkElectrico.Size = New System.Drawing.Size(125, 17)
        Me.chkElectrico.TabIndex = 1713
        Me.chkElectrico.Tag = "bolElectrico"
        Me.chkElectrico.ToolTipTitle = "Eléctrico"
        '
        'slueProfesion2
        '
        Me.slueProfesion2.EditValue = ""
        Me.slueProfesion2.EnterMoveNextControl = True
        Me.slueProfesion2.Location = New System.Drawing.Point(544, 192)
        Me.slueProfesion2.Name = "slueProfesion2"
        Me.slueProfesion2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueProfesion2.Properties.Appearance.Options.UseFont = True
        Me.slueProfesion2.Properties.AutoHeight = False
        Me.slueProfesion2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueProfesion2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueProfesion2.Properties.NullText = ""
        Me.slueProfesion2.Properties.PopupView = Me.slueProfesion2View
        Me.slueProfesion2.Size = New System.Drawing.Size(186, 23)
        Me.slueProfesion2.TabIndex = 1726
        Me.slueProfesion2.Tag = "numCdTecnico2"
        Me.slueProfesion2.ToolTipTitle = "Asiste al Evento en Calidad de"
        '
        'slueProfesion2View
        '
        Me.slueProfesion2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueProfesion2View.Name = "slueProfesion2View"
        Me.slueProfesion2View.OptionsFind.FindDelay = 100
        Me.slueProfesion2View.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueProfesion2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueProfesion2View.OptionsView.ShowGroupPanel = False
        '
        'chkMaquinista
        '
        Me.chkMaquinista.Location = New System.Drawing.Point(1579, 180)
        Me.chkMaquinista.Name = "chkMaquinista"
        Me.chkMaquinista.Properties.AutoHeight = False
        Me.chkMaquinista.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkMaquinista.Properties.Caption = "Maquinista"
        Me.chkMaquinista.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkMaquinista.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkMaquinista.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkMaquinista.Size = New System.Drawing.Size(125, 17)
        Me.chkMaquinista.TabIndex = 1719
        Me.chkMaquinista.Tag = "bolMaquinista"
        Me.chkMaquinista.ToolTipTitle = "Maquinista"
        '
        'chkAudiovisual
        '
        Me.chkAudiovisual.Location = New System.Drawing.Point(1579, 72)
        Me.chkAudiovisual.Name = "chkAudiovisual"
        Me.chkAudiovisual.Properties.AutoHeight = False
        Me.chkAudiovisual.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkAudiovisual.Properties.Caption = "Audiovisual"
        Me.chkAudiovisual.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAudiovisual.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkAudiovisual.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkAudiovisual.Size = New System.Drawing.Size(125, 17)
        Me.chkAudiovisual.TabIndex = 1712
        Me.chkAudiovisual.Tag = "bolAudiovisual"
        Me.chkAudiovisual.ToolTipTitle = "Audiovisual"
        '
        'chkRigging
        '
        Me.chkRigging.Location = New System.Drawing.Point(1579, 144)
        Me.chkRigging.Name = "chkRigging"
        Me.chkRigging.Properties.AutoHeight = False
        Me.chkRigging.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkRigging.Properties.Caption = "Rigging"
        Me.chkRigging.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkRigging.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkRigging.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkRigging.Size = New System.Drawing.Size(125, 17)
        Me.chkRigging.TabIndex = 1717
        Me.chkRigging.Tag = "bolRigging"
        Me.chkRigging.ToolTipTitle = "Rigging"
        '
        'chkGrua
        '
        Me.chkGrua.Location = New System.Drawing.Point(1579, 126)
        Me.chkGrua.Name = "chkGrua"
        Me.chkGrua.Properties.AutoHeight = False
        Me.chkGrua.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkGrua.Properties.Caption = "Grúa"
        Me.chkGrua.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkGrua.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkGrua.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkGrua.Size = New System.Drawing.Size(125, 17)
        Me.chkGrua.TabIndex = 1715
        Me.chkGrua.Tag = "bolGrua"
        Me.chkGrua.ToolTipTitle = "Grúa"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Location = New System.Drawing.Point(1002, 220)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(87, 15)
        Me.LabelControl26.TabIndex = 1417
        Me.LabelControl26.Text = "Días Vacaciones:"
        '
        'chkTorista
        '
        Me.chkTorista.Location = New System.Drawing.Point(1579, 198)
        Me.chkTorista.Name = "chkTorista"
        Me.chkTorista.Properties.AutoHeight = False
        Me.chkTorista.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkTorista.Properties.Caption = "Torista"
        Me.chkTorista.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkTorista.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkTorista.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkTorista.Size = New System.Drawing.Size(125, 17)
        Me.chkTorista.TabIndex = 1720
        Me.chkTorista.Tag = "bolTorista"
        Me.chkTorista.ToolTipTitle = "Turista"
        '
        'btnNomina
        '
        Me.btnNomina.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNomina.Appearance.Options.UseFont = True
        Me.btnNomina.ImageOptions.SvgImage = CType(resources.GetObject("btnNomina.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnNomina.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnNomina.Location = New System.Drawing.Point(1066, 191)
        Me.btnNomina.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNomina.Name = "btnNomina"
        Me.btnNomina.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnNomina.Size = New System.Drawing.Size(22, 23)
        Me.btnNomina.TabIndex = 1722
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(1002, 28)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl20.TabIndex = 1414
        Me.LabelControl20.Text = "Precio Hora:"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(1002, 52)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(80, 15)
        Me.LabelControl13.TabIndex = 1434
        Me.LabelControl13.Text = "Precio H. Extra:"
        '
        'txtPrecioDia
        '
        Me.txtPrecioDia.EditValue = "0"
        Me.txtPrecioDia.Location = New System.Drawing.Point(1094, 71)
        Me.txtPrecioDia.Name = "txtPrecioDia"
        Me.txtPrecioDia.Properties.AccessibleName = "Importe"
        Me.txtPrecioDia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioDia.Properties.Appearance.Options.UseFont = True
        Me.txtPrecioDia.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecioDia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecioDia.Properties.AutoHeight = False
        Me.txtPrecioDia.Size = New System.Drawing.Size(60, 23)
        Me.txtPrecioDia.TabIndex = 24
        Me.txtPrecioDia.Tag = "numPrecioDia"
        Me.txtPrecioDia.ToolTipTitle = "Precio Día"
        '
        'txtPrecioHora
        '
        Me.txtPrecioHora.EditValue = "0"
        Me.txtPrecioHora.Location = New System.Drawing.Point(1094, 23)
        Me.txtPrecioHora.Name = "txtPrecioHora"
        Me.txtPrecioHora.Properties.AccessibleName = "Importe"
        Me.txtPrecioHora.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioHora.Properties.Appearance.Options.UseFont = True
        Me.txtPrecioHora.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecioHora.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecioHora.Properties.AutoHeight = False
        Me.txtPrecioHora.Size = New System.Drawing.Size(60, 23)
        Me.txtPrecioHora.TabIndex = 22
        Me.txtPrecioHora.Tag = "numPrecioHora"
        Me.txtPrecioHora.ToolTipTitle = "Precio Hora"
        '
        'txtSalario
        '
        Me.txtSalario.EditValue = "0"
        Me.txtSalario.Location = New System.Drawing.Point(1095, 191)
        Me.txtSalario.Name = "txtSalario"
        Me.txtSalario.Properties.AccessibleName = "Importe"
        Me.txtSalario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalario.Properties.Appearance.Options.UseFont = True
        Me.txtSalario.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSalario.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSalario.Properties.AutoHeight = False
        Me.txtSalario.Size = New System.Drawing.Size(60, 23)
        Me.txtSalario.TabIndex = 26
        Me.txtSalario.Tag = "numSalario"
        Me.txtSalario.ToolTipTitle = "Salario Mes"
        '
        'txtHM
        '
        Me.txtHM.EditValue = "0"
        Me.txtHM.Location = New System.Drawing.Point(1095, 143)
        Me.txtHM.Name = "txtHM"
        Me.txtHM.Properties.AccessibleName = "Entero"
        Me.txtHM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHM.Properties.Appearance.Options.UseFont = True
        Me.txtHM.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHM.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHM.Properties.AutoHeight = False
        Me.txtHM.Size = New System.Drawing.Size(59, 23)
        Me.txtHM.TabIndex = 29
        Me.txtHM.Tag = "numHM"
        Me.txtHM.ToolTipTitle = "Horas Mañana"
        '
        'txtHT
        '
        Me.txtHT.EditValue = "0"
        Me.txtHT.Location = New System.Drawing.Point(1095, 167)
        Me.txtHT.Name = "txtHT"
        Me.txtHT.Properties.AccessibleName = "Entero"
        Me.txtHT.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHT.Properties.Appearance.Options.UseFont = True
        Me.txtHT.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHT.Properties.AutoHeight = False
        Me.txtHT.Size = New System.Drawing.Size(59, 23)
        Me.txtHT.TabIndex = 30
        Me.txtHT.Tag = "numHT"
        Me.txtHT.ToolTipTitle = "Horas Tarde"
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Location = New System.Drawing.Point(1002, 76)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(52, 15)
        Me.LabelControl27.TabIndex = 1411
        Me.LabelControl27.Text = "Tarifa Día:"
    End Sub

End Class
