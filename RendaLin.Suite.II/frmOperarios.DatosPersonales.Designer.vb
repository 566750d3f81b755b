Partial Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOperarios))
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Location = New System.Drawing.Point(1002, 196)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(63, 15)
        Me.LabelControl24.TabIndex = 1415
        Me.LabelControl24.Text = "Salario Mes:"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Location = New System.Drawing.Point(1002, 148)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(80, 15)
        Me.LabelControl25.TabIndex = 1416
        Me.LabelControl25.Text = "Horas Mañana:"
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Location = New System.Drawing.Point(1002, 172)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(66, 15)
        Me.LabelControl28.TabIndex = 1419
        Me.LabelControl28.Text = "Horas Tarde:"
        '
        'txtPrecioHoraExtra
        '
        Me.txtPrecioHoraExtra.EditValue = "0"
        Me.txtPrecioHoraExtra.Location = New System.Drawing.Point(1094, 47)
        Me.txtPrecioHoraExtra.Name = "txtPrecioHoraExtra"
        Me.txtPrecioHoraExtra.Properties.AccessibleName = "Importe"
        Me.txtPrecioHoraExtra.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioHoraExtra.Properties.Appearance.Options.UseFont = True
        Me.txtPrecioHoraExtra.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecioHoraExtra.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecioHoraExtra.Properties.AutoHeight = False
        Me.txtPrecioHoraExtra.Size = New System.Drawing.Size(60, 23)
        Me.txtPrecioHoraExtra.TabIndex = 23
        Me.txtPrecioHoraExtra.Tag = "numPrecioHoraExtra"
        Me.txtPrecioHoraExtra.ToolTipTitle = "Precio Hora"
        '
        'txtPrecioKm
        '
        Me.txtPrecioKm.EditValue = "0"
        Me.txtPrecioKm.Location = New System.Drawing.Point(1094, 95)
        Me.txtPrecioKm.Name = "txtPrecioKm"
        Me.txtPrecioKm.Properties.AccessibleName = "Precio"
        Me.txtPrecioKm.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioKm.Properties.Appearance.Options.UseFont = True
        Me.txtPrecioKm.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecioKm.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecioKm.Properties.AutoHeight = False
        Me.txtPrecioKm.Size = New System.Drawing.Size(60, 23)
        Me.txtPrecioKm.TabIndex = 27
        Me.txtPrecioKm.Tag = "numPrecioKm"
        Me.txtPrecioKm.ToolTipTitle = "Horas Mañana"
        '
        'txtDietas
        '
        Me.txtDietas.EditValue = "0"
        Me.txtDietas.Location = New System.Drawing.Point(1094, 119)
        Me.txtDietas.Name = "txtDietas"
        Me.txtDietas.Properties.AccessibleName = "Precio"
        Me.txtDietas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDietas.Properties.Appearance.Options.UseFont = True
        Me.txtDietas.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDietas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDietas.Properties.AutoHeight = False
        Me.txtDietas.Size = New System.Drawing.Size(60, 23)
        Me.txtDietas.TabIndex = 28
        Me.txtDietas.Tag = "numDietas"
        Me.txtDietas.ToolTipTitle = "Horas Tarde"
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.Location = New System.Drawing.Point(1002, 100)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(57, 15)
        Me.LabelControl41.TabIndex = 1437
        Me.LabelControl41.Text = "Precio Km."
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(1002, 124)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(35, 15)
        Me.LabelControl22.TabIndex = 1438
        Me.LabelControl22.Text = "Dietas:"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.Location = New System.Drawing.Point(261, 219)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl9.TabIndex = 1707
        Me.LabelControl9.Text = "Banco"
        '
        'cmdBanco
        '
        Me.cmdBanco.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBanco.Appearance.Options.UseFont = True
        Me.cmdBanco.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdBanco.ImageOptions.SvgImage = CType(resources.GetObject("cmdBanco.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdBanco.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdBanco.Location = New System.Drawing.Point(331, 215)
        Me.cmdBanco.Name = "cmdBanco"
        Me.cmdBanco.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdBanco.Size = New System.Drawing.Size(22, 23)
        Me.cmdBanco.TabIndex = 1706
        Me.cmdBanco.Visible = False
        '
        'slueIdBanco
        '
        Me.slueIdBanco.EditValue = ""
        Me.slueIdBanco.Location = New System.Drawing.Point(357, 216)
        Me.slueIdBanco.Name = "slueIdBanco"
        Me.slueIdBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueIdBanco.Properties.Appearance.Options.UseFont = True
        Me.slueIdBanco.Properties.AutoHeight = False
        Me.slueIdBanco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueIdBanco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueIdBanco.Properties.NullText = ""
        Me.slueIdBanco.Properties.PopupView = Me.slueViewIdBanco
        Me.slueIdBanco.Size = New System.Drawing.Size(20, 23)
        Me.slueIdBanco.TabIndex = 1704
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
        'txtInfoBanco
        '
        Me.txtInfoBanco.EditValue = ""
        Me.txtInfoBanco.EnterMoveNextControl = True
        Me.txtInfoBanco.Location = New System.Drawing.Point(378, 215)
        Me.txtInfoBanco.Name = "txtInfoBanco"
        Me.txtInfoBanco.Properties.AccessibleDescription = "BORRAR TEXTO"
        Me.txtInfoBanco.Properties.AccessibleName = ""
        Me.txtInfoBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoBanco.Properties.Appearance.Options.UseFont = True
        Me.txtInfoBanco.Properties.AutoHeight = False
        Me.txtInfoBanco.Properties.ReadOnly = True
        Me.txtInfoBanco.Size = New System.Drawing.Size(352, 23)
        Me.txtInfoBanco.TabIndex = 1705
        Me.txtInfoBanco.Tag = ""
        '
        'RatingControl1
        '
        Me.RatingControl1.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.RatingControl1.Location = New System.Drawing.Point(13, 23)
        Me.RatingControl1.Name = "RatingControl1"
        Me.RatingControl1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.RatingControl1.Properties.ItemCount = 10
        Me.RatingControl1.Properties.RatingOrientation = System.Windows.Forms.Orientation.Vertical
        Me.RatingControl1.Rating = New Decimal(New Integer() {0, 0, 0, 0})
        Me.RatingControl1.Size = New System.Drawing.Size(22, 224)
        Me.RatingControl1.TabIndex = 1443
        Me.RatingControl1.Tag = "numRanting"
        '
        'txtApodo
        '
        Me.txtApodo.EditValue = ""
        Me.txtApodo.EnterMoveNextControl = True
        Me.txtApodo.Location = New System.Drawing.Point(852, 215)
        Me.txtApodo.Name = "txtApodo"
        Me.txtApodo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtApodo.Properties.Appearance.Options.UseFont = True
        Me.txtApodo.Properties.AutoHeight = False
        Me.txtApodo.Size = New System.Drawing.Size(124, 23)
        Me.txtApodo.TabIndex = 37
        Me.txtApodo.Tag = "strApodo"
        Me.txtApodo.ToolTipTitle = "Apodo"
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl40.Location = New System.Drawing.Point(755, 220)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl40.TabIndex = 1440
        Me.LabelControl40.Text = "Apodo:"
        '
        'slueProfesion
        '
        Me.slueProfesion.EditValue = ""
        Me.slueProfesion.EnterMoveNextControl = True
        Me.slueProfesion.Location = New System.Drawing.Point(357, 192)
        Me.slueProfesion.Name = "slueProfesion"
        Me.slueProfesion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueProfesion.Properties.Appearance.Options.UseFont = True
        Me.slueProfesion.Properties.AutoHeight = False
        Me.slueProfesion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueProfesion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueProfesion.Properties.NullText = ""
        Me.slueProfesion.Properties.PopupView = Me.slueProfesionView
        Me.slueProfesion.Size = New System.Drawing.Size(186, 23)
        Me.slueProfesion.TabIndex = 12
        Me.slueProfesion.Tag = "numCdTecnico"
        Me.slueProfesion.ToolTipTitle = "Asiste al Evento en Calidad de"
        '
        'slueProfesionView
        '
        Me.slueProfesionView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueProfesionView.Name = "slueProfesionView"
        Me.slueProfesionView.OptionsFind.FindDelay = 100
        Me.slueProfesionView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueProfesionView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueProfesionView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl56
        '
        Me.LabelControl56.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl56.Appearance.Options.UseFont = True
        Me.LabelControl56.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl56.Location = New System.Drawing.Point(261, 196)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl56.TabIndex = 1429
        Me.LabelControl56.Text = "Profesiones:"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(755, 196)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl19.TabIndex = 1402
        Me.LabelControl19.Text = "Estado Civil:"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(755, 172)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(77, 15)
        Me.LabelControl18.TabIndex = 1401
        Me.LabelControl18.Text = "F. Nacimiento:"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(755, 52)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(63, 15)
        Me.LabelControl17.TabIndex = 1400
        Me.LabelControl17.Text = "Nº S. Social:"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(755, 76)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(54, 15)
        Me.LabelControl16.TabIndex = 1399
        Me.LabelControl16.Text = "Categoría:"
        '
        'cboEstadoCivil
        '
        Me.cboEstadoCivil.Location = New System.Drawing.Point(852, 191)
        Me.cboEstadoCivil.Name = "cboEstadoCivil"
        Me.cboEstadoCivil.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEstadoCivil.Properties.Appearance.Options.UseFont = True
        Me.cboEstadoCivil.Properties.AutoHeight = False
        Me.cboEstadoCivil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstadoCivil.Size = New System.Drawing.Size(124, 23)
        Me.cboEstadoCivil.TabIndex = 20
        Me.cboEstadoCivil.Tag = "strEstadoCivil"
        Me.cboEstadoCivil.ToolTipTitle = "Estado Civil"
        '
        'dtpFechaN
        '
        Me.dtpFechaN.EditValue = Nothing
        Me.dtpFechaN.Location = New System.Drawing.Point(852, 167)
        Me.dtpFechaN.Name = "dtpFechaN"
        Me.dtpFechaN.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaN.Properties.Appearance.Options.UseFont = True
        Me.dtpFechaN.Properties.AutoHeight = False
        Me.dtpFechaN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFechaN.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFechaN.Size = New System.Drawing.Size(81, 23)
        Me.dtpFechaN.TabIndex = 19
        Me.dtpFechaN.Tag = "fecFechaN"
        Me.dtpFechaN.ToolTipTitle = "Fecha Nacimiento"
        '
        'txtSS
        '
        Me.txtSS.Location = New System.Drawing.Point(852, 47)
        Me.txtSS.Name = "txtSS"
        Me.txtSS.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSS.Properties.Appearance.Options.UseFont = True
        Me.txtSS.Properties.AutoHeight = False
        Me.txtSS.Size = New System.Drawing.Size(124, 23)
        Me.txtSS.TabIndex = 14
        Me.txtSS.Tag = "strSS"
        Me.txtSS.ToolTipTitle = "Nº Seguridad Social"
        '
        'txtCategoria
        '
        Me.txtCategoria.Location = New System.Drawing.Point(852, 71)
        Me.txtCategoria.Name = "txtCategoria"
        Me.txtCategoria.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCategoria.Properties.Appearance.Options.UseFont = True
        Me.txtCategoria.Properties.AutoHeight = False
        Me.txtCategoria.Size = New System.Drawing.Size(124, 23)
        Me.txtCategoria.TabIndex = 15
        Me.txtCategoria.Tag = "strCategoria"
        Me.txtCategoria.ToolTipTitle = "Categoría"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(755, 148)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(85, 15)
        Me.LabelControl1.TabIndex = 1394
        Me.LabelControl1.Text = "F. Baja Empresa:"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(755, 124)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(84, 15)
        Me.LabelControl15.TabIndex = 1393
        Me.LabelControl15.Text = "F. Alta Empresa:"
        '
        'dtpFecBaja
        '
        Me.dtpFecBaja.EditValue = Nothing
        Me.dtpFecBaja.Location = New System.Drawing.Point(852, 143)
        Me.dtpFecBaja.Name = "dtpFecBaja"
        Me.dtpFecBaja.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecBaja.Properties.Appearance.Options.UseFont = True
        Me.dtpFecBaja.Properties.AutoHeight = False
        Me.dtpFecBaja.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecBaja.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecBaja.Size = New System.Drawing.Size(81, 23)
        Me.dtpFecBaja.TabIndex = 18
        Me.dtpFecBaja.Tag = "fecFecBaja"
        Me.dtpFecBaja.ToolTipTitle = "Fecha de Baja en la Empresa"
        '
        'dtpFecAlta
        '
        Me.dtpFecAlta.EditValue = Nothing
        Me.dtpFecAlta.Location = New System.Drawing.Point(852, 119)
        Me.dtpFecAlta.Name = "dtpFecAlta"
        Me.dtpFecAlta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecAlta.Properties.Appearance.Options.UseFont = True
        Me.dtpFecAlta.Properties.AutoHeight = False
        Me.dtpFecAlta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecAlta.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecAlta.Size = New System.Drawing.Size(81, 23)
        Me.dtpFecAlta.TabIndex = 17
        Me.dtpFecAlta.Tag = "fecFecAlta"
        Me.dtpFecAlta.ToolTipTitle = "Fecha de Alta en la Empresa"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.Location = New System.Drawing.Point(261, 52)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(52, 15)
        Me.LabelControl11.TabIndex = 1390
        Me.LabelControl11.Text = "Apellidos:"
        '
        'txtApellidos
        '
        Me.txtApellidos.EditValue = ""
        Me.txtApellidos.EnterMoveNextControl = True
        Me.txtApellidos.Location = New System.Drawing.Point(357, 48)
        Me.txtApellidos.Name = "txtApellidos"
        Me.txtApellidos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtApellidos.Properties.Appearance.Options.UseFont = True
        Me.txtApellidos.Properties.AutoHeight = False
        Me.txtApellidos.Size = New System.Drawing.Size(373, 23)
        Me.txtApellidos.TabIndex = 2
        Me.txtApellidos.Tag = "strApellidos"
        Me.txtApellidos.ToolTipTitle = "Apellidos"
        '
        'txtCif
        '
        Me.txtCif.EditValue = ""
        Me.txtCif.EnterMoveNextControl = True
        Me.txtCif.Location = New System.Drawing.Point(852, 23)
        Me.txtCif.Name = "txtCif"
        Me.txtCif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCif.Properties.Appearance.Options.UseFont = True
        Me.txtCif.Properties.AutoHeight = False
        Me.txtCif.Size = New System.Drawing.Size(124, 23)
        Me.txtCif.TabIndex = 13
        Me.txtCif.Tag = "strNif"
        Me.txtCif.ToolTipTitle = "C.I.F."
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = 0
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(357, 24)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCodigo.Properties.MaskSettings.Set("mask", "d")
        Me.txtCodigo.Size = New System.Drawing.Size(57, 23)
        Me.txtCodigo.TabIndex = 0
        Me.txtCodigo.Tag = "numCodigo"
        Me.txtCodigo.ToolTipTitle = "Código"
        '
        'txtNombre
        '
        Me.txtNombre.EditValue = ""
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(415, 24)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Size = New System.Drawing.Size(315, 23)
        Me.txtNombre.TabIndex = 1
        Me.txtNombre.Tag = "strNombre"
        Me.txtNombre.ToolTipTitle = "Cliente"
        '
        'LabelControl80
        '
        Me.LabelControl80.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl80.Appearance.Options.UseFont = True
        Me.LabelControl80.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl80.Location = New System.Drawing.Point(755, 28)
        Me.LabelControl80.Name = "LabelControl80"
        Me.LabelControl80.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl80.TabIndex = 353
        Me.LabelControl80.Text = "C.I.F. / N.I.F:"
        '
        'LabelControl51
        '
        Me.LabelControl51.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl51.Appearance.Options.UseFont = True
        Me.LabelControl51.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl51.Location = New System.Drawing.Point(261, 28)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl51.TabIndex = 359
        Me.LabelControl51.Text = "Nombre:"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl23.Location = New System.Drawing.Point(755, 100)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(76, 15)
        Me.LabelControl23.TabIndex = 472
        Me.LabelControl23.Text = "Fecha Alta S.S:"
        '
        'dtFechaAlta
        '
        Me.dtFechaAlta.EditValue = ""
        Me.dtFechaAlta.Location = New System.Drawing.Point(852, 95)
        Me.dtFechaAlta.Name = "dtFechaAlta"
        Me.dtFechaAlta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaAlta.Properties.Appearance.Options.UseFont = True
        Me.dtFechaAlta.Properties.AutoHeight = False
        Me.dtFechaAlta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAlta.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAlta.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaAlta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaAlta.Properties.EditFormat.FormatString = ""
        Me.dtFechaAlta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaAlta.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaAlta.Size = New System.Drawing.Size(81, 23)
        Me.dtFechaAlta.TabIndex = 16
        Me.dtFechaAlta.Tag = "fecFecha"
        Me.dtFechaAlta.ToolTipTitle = "Fecha de Alta"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(261, 172)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(90, 15)
        Me.LabelControl8.TabIndex = 375
        Me.LabelControl8.Text = "Teléfono / Móvil:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Location = New System.Drawing.Point(261, 148)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl6.TabIndex = 371
        Me.LabelControl6.Text = "E-mail:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(261, 124)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(84, 15)
        Me.LabelControl4.TabIndex = 368
        Me.LabelControl4.Text = "Provincia - País:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(261, 100)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(91, 15)
        Me.LabelControl3.TabIndex = 366
        Me.LabelControl3.Text = "C.P.  - Población:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(261, 76)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(54, 15)
        Me.LabelControl2.TabIndex = 364
        Me.LabelControl2.Text = "Domicilio:"
        '
        'txtMovil
        '
        Me.txtMovil.EditValue = ""
        Me.txtMovil.EnterMoveNextControl = True
        Me.txtMovil.Location = New System.Drawing.Point(481, 168)
        Me.txtMovil.Name = "txtMovil"
        Me.txtMovil.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMovil.Properties.Appearance.Options.UseFont = True
        Me.txtMovil.Properties.AutoHeight = False
        Me.txtMovil.Size = New System.Drawing.Size(122, 23)
        Me.txtMovil.TabIndex = 10
        Me.txtMovil.Tag = "strMovil"
        Me.txtMovil.ToolTipTitle = "Móvil"
        '
        'txtDomicilio
        '
        Me.txtDomicilio.EditValue = ""
        Me.txtDomicilio.EnterMoveNextControl = True
        Me.txtDomicilio.Location = New System.Drawing.Point(357, 72)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtDomicilio.Properties.AutoHeight = False
        Me.txtDomicilio.Size = New System.Drawing.Size(373, 23)
        Me.txtDomicilio.TabIndex = 3
        Me.txtDomicilio.Tag = "strDireccion"
        Me.txtDomicilio.ToolTipTitle = "Domicilio"
        '
        'txtCodPos
        '
        Me.txtCodPos.EditValue = ""
        Me.txtCodPos.EnterMoveNextControl = True
        Me.txtCodPos.Location = New System.Drawing.Point(357, 96)
        Me.txtCodPos.Name = "txtCodPos"
        Me.txtCodPos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPos.Properties.Appearance.Options.UseFont = True
        Me.txtCodPos.Properties.AutoHeight = False
        Me.txtCodPos.Size = New System.Drawing.Size(57, 23)
        Me.txtCodPos.TabIndex = 4
        Me.txtCodPos.Tag = "strCodPos"
        Me.txtCodPos.ToolTipTitle = "Código Postal"
        '
        'txtFax
        '
        Me.txtFax.EditValue = ""
        Me.txtFax.EnterMoveNextControl = True
        Me.txtFax.Location = New System.Drawing.Point(604, 168)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Properties.Appearance.Options.UseFont = True
        Me.txtFax.Properties.AutoHeight = False
        Me.txtFax.Size = New System.Drawing.Size(126, 23)
        Me.txtFax.TabIndex = 11
        Me.txtFax.Tag = "strFax"
        Me.txtFax.ToolTipTitle = "Fax"
        '
        'txtPoblacion
        '
        Me.txtPoblacion.EditValue = ""
        Me.txtPoblacion.EnterMoveNextControl = True
        Me.txtPoblacion.Location = New System.Drawing.Point(415, 96)
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacion.Properties.AutoHeight = False
        Me.txtPoblacion.Size = New System.Drawing.Size(315, 23)
        Me.txtPoblacion.TabIndex = 5
        Me.txtPoblacion.Tag = "strPoblacion"
        Me.txtPoblacion.ToolTipTitle = "Población"
        '
        'txtTel
        '
        Me.txtTel.EditValue = ""
        Me.txtTel.EnterMoveNextControl = True
        Me.txtTel.Location = New System.Drawing.Point(357, 168)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Properties.Appearance.Options.UseFont = True
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Size = New System.Drawing.Size(123, 23)
        Me.txtTel.TabIndex = 9
        Me.txtTel.Tag = "strTel"
        Me.txtTel.ToolTipTitle = "Teléfono"
        '
        'txtProvincia
        '
        Me.txtProvincia.EditValue = ""
        Me.txtProvincia.EnterMoveNextControl = True
        Me.txtProvincia.Location = New System.Drawing.Point(357, 120)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Properties.Appearance.Options.UseFont = True
        Me.txtProvincia.Properties.AutoHeight = False
        Me.txtProvincia.Size = New System.Drawing.Size(261, 23)
        Me.txtProvincia.TabIndex = 6
        Me.txtProvincia.Tag = "strProvincia"
        Me.txtProvincia.ToolTipTitle = "Provincia"
        '
        'txtPais
        '
        Me.txtPais.EditValue = ""
        Me.txtPais.EnterMoveNextControl = True
        Me.txtPais.Location = New System.Drawing.Point(619, 120)
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.Properties.Appearance.Options.UseFont = True
        Me.txtPais.Properties.AutoHeight = False
        Me.txtPais.Size = New System.Drawing.Size(111, 23)
        Me.txtPais.TabIndex = 7
        Me.txtPais.Tag = "strPais"
        Me.txtPais.ToolTipTitle = "País"
        '
        'txtEmail
        '
        Me.txtEmail.EditValue = ""
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(357, 144)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Size = New System.Drawing.Size(373, 23)
        Me.txtEmail.TabIndex = 8
        Me.txtEmail.Tag = "strEmail"
        Me.txtEmail.ToolTipTitle = "E-mail"
        '
        'panelAppMovil
        '
        Me.panelAppMovil.Controls.Add(Me.pcClaveAdmi)
        Me.panelAppMovil.Controls.Add(Me.chkVtosProveedores)
        Me.panelAppMovil.Controls.Add(Me.chkCalOper)
        Me.panelAppMovil.Controls.Add(Me.chkCalEvento)
        Me.panelAppMovil.Controls.Add(Me.chkVtosClientes)
        Me.panelAppMovil.Controls.Add(Me.chkDispoMat)
        Me.panelAppMovil.Controls.Add(Me.chkEliminarFac)
        Me.panelAppMovil.Controls.Add(Me.chkCrearFac)
        Me.panelAppMovil.Controls.Add(Me.chkModificarFac)
        Me.panelAppMovil.Controls.Add(Me.chkFacturasCli)
        Me.panelAppMovil.Controls.Add(Me.chkUtilFacturacion)
        Me.panelAppMovil.Controls.Add(Me.chkUtiltesoreria)
        Me.panelAppMovil.Controls.Add(Me.chkConfigApp)
        Me.panelAppMovil.Controls.Add(Me.chkUtilComercial)
        Me.panelAppMovil.Controls.Add(Me.slueEtapaInicioCRM)
        Me.panelAppMovil.Controls.Add(Me.LabelControl113)
        Me.panelAppMovil.Controls.Add(Me.chkControlMaterialAlquilado)
        Me.panelAppMovil.Controls.Add(Me.chkEnviarMaterialAEvento)
        Me.panelAppMovil.Controls.Add(Me.CheckEdit7)
        Me.panelAppMovil.Controls.Add(Me.LabelControl64)

    End Sub


End Class
