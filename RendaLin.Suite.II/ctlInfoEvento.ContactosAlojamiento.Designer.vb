Partial Class ctlInfoEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlInfoEvento))
        Me.txtDescripcionContacto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcionContacto.Size = New System.Drawing.Size(275, 35)
        Me.txtDescripcionContacto.TabIndex = 2417
        Me.txtDescripcionContacto.Tag = ""
        Me.txtTituloHorario.EditValue = ""
        Me.txtTituloHorario.EnterMoveNextControl = True
        Me.txtTituloHorario.Location = New System.Drawing.Point(6, 45)
        Me.txtTituloHorario.Name = "txtTituloHorario"
        Me.txtTituloHorario.Properties.AdvancedModeOptions.Label = "Título:"
        Me.txtTituloHorario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTituloHorario.Properties.Appearance.Options.UseFont = True
        Me.txtTituloHorario.Properties.AutoHeight = False
        Me.txtTituloHorario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTituloHorario.Size = New System.Drawing.Size(499, 35)
        Me.txtTituloHorario.TabIndex = 60
        Me.txtTituloHorario.Tag = ""
        Me.deHoraIniHorario.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.deHoraIniHorario.Location = New System.Drawing.Point(511, 46)
        Me.deHoraIniHorario.Name = "deHoraIniHorario"
        Me.deHoraIniHorario.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHoraIniHorario.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHoraIniHorario.Properties.AdvancedModeOptions.Label = "H. Inicio:"
        Me.deHoraIniHorario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deHoraIniHorario.Properties.Appearance.Options.UseFont = True
        Me.deHoraIniHorario.Properties.AutoHeight = False
        Me.deHoraIniHorario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deHoraIniHorario.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deHoraIniHorario.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.deHoraIniHorario.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.deHoraIniHorario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHoraIniHorario.Size = New System.Drawing.Size(85, 34)
        Me.deHoraIniHorario.TabIndex = 61
        Me.deHoraFinHorario.AllowDrop = True
        Me.deHoraFinHorario.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.deHoraFinHorario.Location = New System.Drawing.Point(602, 46)
        Me.deHoraFinHorario.Name = "deHoraFinHorario"
        Me.deHoraFinHorario.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHoraFinHorario.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHoraFinHorario.Properties.AdvancedModeOptions.Label = "H. Fin:"
        Me.deHoraFinHorario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deHoraFinHorario.Properties.Appearance.Options.UseFont = True
        Me.deHoraFinHorario.Properties.AutoHeight = False
        Me.deHoraFinHorario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deHoraFinHorario.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deHoraFinHorario.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.deHoraFinHorario.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.deHoraFinHorario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHoraFinHorario.Size = New System.Drawing.Size(85, 34)
        Me.deHoraFinHorario.TabIndex = 62
        Me.cmdAceptaHorario.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptaHorario.Appearance.Options.UseFont = True
        Me.cmdAceptaHorario.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptaHorario.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptaHorario.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptaHorario.Location = New System.Drawing.Point(693, 46)
        Me.cmdAceptaHorario.Name = "cmdAceptaHorario"
        Me.cmdAceptaHorario.Size = New System.Drawing.Size(72, 34)
        Me.cmdAceptaHorario.TabIndex = 63
        Me.cmdAceptaHorario.Text = "Aceptar"
        Me.grdContactos.Location = New System.Drawing.Point(6, 86)
        Me.grdContactos.MainView = Me.grdContactosView
        Me.grdContactos.Name = "grdContactos"
        Me.grdContactos.Size = New System.Drawing.Size(1261, 494)
        Me.grdContactos.TabIndex = 2411
        Me.grdContactos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdContactosView})
        '
        'grdContactosView
        '
        Me.grdContactosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdContactosBand})
        Me.grdContactosView.GridControl = Me.grdContactos
        Me.grdContactosView.Name = "grdContactosView"
        Me.grdContactosView.OptionsBehavior.Editable = False
        Me.grdContactosView.OptionsFind.FindDelay = 100
        Me.grdContactosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdContactosView.OptionsSelection.MultiSelect = True
        Me.grdContactosView.OptionsView.ShowGroupPanel = False
        Me.grdContactosBand.Name = "grdContactosBand"
        Me.grdContactosBand.VisibleIndex = 0
        Me.grdContactosBand.Width = 75
        Me.NavigationPage8.Caption = "NavigationPage8"
        Me.NavigationPage8.Name = "NavigationPage8"
        Me.NavigationPage8.Size = New System.Drawing.Size(1615, 800)
        Me.memObservacionesContactos.Location = New System.Drawing.Point(6, 586)
        Me.memObservacionesContactos.Name = "memObservacionesContactos"
        Me.memObservacionesContactos.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.memObservacionesContactos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservacionesContactos.Properties.Appearance.Options.UseFont = True
        Me.memObservacionesContactos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservacionesContactos.Size = New System.Drawing.Size(1261, 150)
        Me.memObservacionesContactos.TabIndex = 2416
        Me.memObservacionesContactos.ToolTipTitle = "Observaciones Horarios"
        Me.NavigationPage7.Caption = "NavigationPage7"
        Me.NavigationPage7.Controls.Add(Me.txtEmailContacto)
        Me.NavigationPage7.Controls.Add(Me.LabelControl13)
        Me.NavigationPage7.Controls.Add(Me.txtNotasContactos)
        Me.NavigationPage7.Controls.Add(Me.memObservacionesContactos)
        Me.NavigationPage7.Controls.Add(Me.txtTelContacto)
        Me.NavigationPage7.Controls.Add(Me.grdContactos)
        Me.NavigationPage7.Controls.Add(Me.txtTituloContacto)
        Me.NavigationPage7.Controls.Add(Me.cmdAceptarContacto)
        Me.NavigationPage7.Controls.Add(Me.txtDescripcionContacto)
        Me.NavigationPage7.Name = "NavigationPage7"
        Me.NavigationPage7.Size = New System.Drawing.Size(1615, 800)
        Me.grdAlojaBand.Name = "grdAlojaBand"
        Me.grdAlojaBand.VisibleIndex = 0
        Me.grdAlojaBand.Width = 75
        Me.dtFechaFin.EditValue = ""
        Me.dtFechaFin.Enabled = False
        Me.dtFechaFin.EnterMoveNextControl = True
        Me.dtFechaFin.Location = New System.Drawing.Point(1337, 12)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.AdvancedModeOptions.Label = "F. Fin:"
        Me.dtFechaFin.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.dtFechaFin.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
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
        Me.dtFechaFin.Size = New System.Drawing.Size(82, 34)
        Me.dtFechaFin.TabIndex = 2414
        Me.dtFechaFin.Tag = ""
        Me.dtFechaFin.Visible = False
        Me.txtAlojaHotel.EditValue = ""
        Me.txtAlojaHotel.Location = New System.Drawing.Point(6, 45)
        Me.txtAlojaHotel.Name = "txtAlojaHotel"
        Me.txtAlojaHotel.Properties.AdvancedModeOptions.Label = "Nombre del Hotel:"
        Me.txtAlojaHotel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlojaHotel.Properties.Appearance.Options.UseFont = True
        Me.txtAlojaHotel.Properties.AutoHeight = False
        Me.txtAlojaHotel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAlojaHotel.Size = New System.Drawing.Size(265, 34)
        Me.txtAlojaHotel.TabIndex = 2453
        Me.txtAlojaHabitacion.EditValue = "0"
        Me.txtAlojaHabitacion.Location = New System.Drawing.Point(640, 46)
        Me.txtAlojaHabitacion.Name = "txtAlojaHabitacion"
        Me.txtAlojaHabitacion.Properties.AccessibleName = "Entero"
        Me.txtAlojaHabitacion.Properties.AdvancedModeOptions.Label = "Habitaciones:"
        Me.txtAlojaHabitacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlojaHabitacion.Properties.Appearance.Options.UseFont = True
        Me.txtAlojaHabitacion.Properties.AutoHeight = False
        Me.txtAlojaHabitacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAlojaHabitacion.Size = New System.Drawing.Size(82, 34)
        Me.txtAlojaHabitacion.TabIndex = 2449
        Me.memAlojaDireccion.Location = New System.Drawing.Point(277, 45)
        Me.memAlojaDireccion.Name = "memAlojaDireccion"
        Me.memAlojaDireccion.Properties.AdvancedModeOptions.Label = "Dirección:"
        Me.memAlojaDireccion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memAlojaDireccion.Properties.Appearance.Options.UseFont = True
        Me.memAlojaDireccion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memAlojaDireccion.Size = New System.Drawing.Size(357, 63)
        Me.memAlojaDireccion.TabIndex = 2465
        Me.memAlojaDireccion.ToolTipTitle = "Observaciones"
        Me.cmdAceptarAloja.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptarAloja.Appearance.Options.UseFont = True
        Me.cmdAceptarAloja.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarAloja.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarAloja.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarAloja.Location = New System.Drawing.Point(1040, 47)
        Me.cmdAceptarAloja.Name = "cmdAceptarAloja"
        Me.cmdAceptarAloja.Size = New System.Drawing.Size(72, 34)
        Me.cmdAceptarAloja.TabIndex = 2459
        Me.cmdAceptarAloja.Text = "Aceptar"
        Me.txtAlojaGoogle.EditValue = ""
        Me.txtAlojaGoogle.EnterMoveNextControl = True
        Me.txtAlojaGoogle.Location = New System.Drawing.Point(800, 46)
        Me.txtAlojaGoogle.Name = "txtAlojaGoogle"
        Me.txtAlojaGoogle.Properties.AdvancedModeOptions.Label = "Enlace Google Maps:"
        Me.txtAlojaGoogle.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlojaGoogle.Properties.Appearance.Options.UseFont = True
        Me.txtAlojaGoogle.Properties.AutoHeight = False
        Me.txtAlojaGoogle.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAlojaGoogle.Size = New System.Drawing.Size(234, 35)
        Me.txtAlojaGoogle.TabIndex = 2464
        Me.txtAlojaGoogle.Tag = ""
        Me.txtAlojaHoraEntra.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.txtAlojaHoraEntra.Location = New System.Drawing.Point(549, 46)
        Me.txtAlojaHoraEntra.Name = "txtAlojaHoraEntra"
        Me.txtAlojaHoraEntra.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAlojaHoraEntra.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAlojaHoraEntra.Properties.AdvancedModeOptions.Label = "H. Entrada:"
        Me.txtAlojaHoraEntra.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlojaHoraEntra.Properties.Appearance.Options.UseFont = True
        Me.txtAlojaHoraEntra.Properties.AutoHeight = False
        Me.txtAlojaHoraEntra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAlojaHoraEntra.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtAlojaHoraEntra.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.txtAlojaHoraEntra.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.txtAlojaHoraEntra.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAlojaHoraEntra.Size = New System.Drawing.Size(85, 34)
        Me.txtAlojaHoraEntra.TabIndex = 2462
        Me.txtAlojaPersonas.EditValue = "0"
        Me.txtAlojaPersonas.Location = New System.Drawing.Point(728, 46)
        Me.txtAlojaPersonas.Name = "txtAlojaPersonas"
        Me.txtAlojaPersonas.Properties.AccessibleName = "Entero"
        Me.txtAlojaPersonas.Properties.AdvancedModeOptions.Label = "Personas:"
        Me.txtAlojaPersonas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlojaPersonas.Properties.Appearance.Options.UseFont = True
        Me.txtAlojaPersonas.Properties.AutoHeight = False
        Me.txtAlojaPersonas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAlojaPersonas.Size = New System.Drawing.Size(66, 34)
        Me.txtAlojaPersonas.TabIndex = 2463
        '
        'grdAlojaView
        '
        Me.grdAlojaView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAlojaBand})
        Me.grdAlojaView.GridControl = Me.grdAloja
        Me.grdAlojaView.Name = "grdAlojaView"
        Me.grdAlojaView.OptionsBehavior.Editable = False
        Me.grdAlojaView.OptionsFind.FindDelay = 100
        Me.grdAlojaView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdAlojaView.OptionsSelection.MultiSelect = True
        Me.grdAlojaView.OptionsView.ShowGroupPanel = False
        '
        'grdAloja
        '
        Me.grdAloja.Location = New System.Drawing.Point(6, 115)
        Me.grdAloja.MainView = Me.grdAlojaView
        Me.grdAloja.Name = "grdAloja"
        Me.grdAloja.Size = New System.Drawing.Size(1106, 424)
        Me.grdAloja.TabIndex = 2458
        Me.grdAloja.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAlojaView})
        Me.PanelControl1.Controls.Add(Me.lblEvento)
        Me.PanelControl1.Controls.Add(Me.cmdSalir)
        Me.PanelControl1.Controls.Add(Me.txtProyectoSeleccionado)
        Me.PanelControl1.Controls.Add(Me.LabelControl24)
        Me.PanelControl1.Controls.Add(Me.cmdGuardar)
        Me.PanelControl1.Controls.Add(Me.dtFechaFin)
        Me.PanelControl1.Controls.Add(Me.dtFecha)
        Me.PanelControl1.Controls.Add(Me.slueProyectos)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(10, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(2092, 59)
        Me.PanelControl1.TabIndex = 2356
        Me.lblEvento.EditValue = ""
        Me.lblEvento.Enabled = False
        Me.lblEvento.Location = New System.Drawing.Point(143, 3)
        Me.lblEvento.Name = "lblEvento"
        Me.lblEvento.Properties.AdvancedModeOptions.Label = "Evento:"
        Me.lblEvento.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEvento.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.lblEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEvento.Properties.Appearance.Options.UseFont = True
        Me.lblEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.lblEvento.Size = New System.Drawing.Size(518, 51)
        Me.lblEvento.TabIndex = 2457
        Me.lblEvento.ToolTipTitle = "Observaciones"
        Me.cmdSalir.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdSalir.Appearance.Options.UseFont = True
        Me.cmdSalir.Appearance.Options.UseTextOptions = True
        Me.cmdSalir.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdSalir.ImageOptions.SvgImage = CType(resources.GetObject("cmdSalir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSalir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSalir.Location = New System.Drawing.Point(5, 6)
        Me.cmdSalir.Name = "cmdSalir"
        Me.cmdSalir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdSalir.Size = New System.Drawing.Size(58, 43)
        Me.cmdSalir.TabIndex = 2456
        Me.cmdSalir.Text = "Salir"
        Me.txtProyectoSeleccionado.EditValue = ""
        Me.txtProyectoSeleccionado.Enabled = False
        Me.txtProyectoSeleccionado.Location = New System.Drawing.Point(667, 3)
        Me.txtProyectoSeleccionado.Name = "txtProyectoSeleccionado"
        Me.txtProyectoSeleccionado.Properties.AdvancedModeOptions.Label = "Proyecto:"
        Me.txtProyectoSeleccionado.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProyectoSeleccionado.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtProyectoSeleccionado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProyectoSeleccionado.Properties.Appearance.Options.UseFont = True
        Me.txtProyectoSeleccionado.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtProyectoSeleccionado.Size = New System.Drawing.Size(306, 51)
        Me.txtProyectoSeleccionado.TabIndex = 2454
        Me.txtProyectoSeleccionado.ToolTipTitle = "Observaciones"
        Me.txtProyectoSeleccionado.Visible = False
        Me.LabelControl24.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl24.Appearance.Options.UseBackColor = True
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl24.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl24.Location = New System.Drawing.Point(2070, 2)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(20, 55)
        Me.LabelControl24.TabIndex = 2453
        Me.cmdGuardar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGuardar.Appearance.Options.UseFont = True
        Me.cmdGuardar.Appearance.Options.UseTextOptions = True
        Me.cmdGuardar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdGuardar.ImageOptions.SvgImage = CType(resources.GetObject("cmdGuardar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGuardar.ImageOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.cmdGuardar.Location = New System.Drawing.Point(998, 3)
        Me.cmdGuardar.Name = "cmdGuardar"
        Me.cmdGuardar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdGuardar.Size = New System.Drawing.Size(109, 51)
        Me.cmdGuardar.TabIndex = 2351
        Me.cmdGuardar.Text = "Guardar Proyecto"
        Me.dtFecha.EditValue = ""
        Me.dtFecha.Enabled = False
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(1249, 12)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.AdvancedModeOptions.Label = "F. Inicio:"
        Me.dtFecha.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.dtFecha.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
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
        Me.dtFecha.Size = New System.Drawing.Size(82, 34)
        Me.dtFecha.TabIndex = 2415
        Me.dtFecha.Tag = ""
        Me.dtFecha.Visible = False
        Me.slueProyectos.EditValue = " "
        Me.slueProyectos.Location = New System.Drawing.Point(667, 3)
        Me.slueProyectos.Name = "slueProyectos"
        Me.slueProyectos.Properties.AdvancedModeOptions.Label = "Proyecto:"
        Me.slueProyectos.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueProyectos.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.slueProyectos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.slueProyectos.Properties.Appearance.Options.UseFont = True
        Me.slueProyectos.Properties.AutoHeight = False
        Me.slueProyectos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueProyectos.Properties.NullText = ""
        Me.slueProyectos.Properties.PopupView = Me.slueProyectosView
        Me.slueProyectos.Size = New System.Drawing.Size(325, 51)
        Me.slueProyectos.TabIndex = 2458
        Me.slueProyectos.Visible = False
        '
        'slueProyectosView
        '
        Me.slueProyectosView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueProyectosView.Name = "slueProyectosView"
        Me.slueProyectosView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueProyectosView.OptionsView.ShowGroupPanel = False
        Me.txtIdProyecto.EditValue = "0"
        Me.txtIdProyecto.Enabled = False
        Me.txtIdProyecto.Location = New System.Drawing.Point(119, 5)
        Me.txtIdProyecto.Name = "txtIdProyecto"
        Me.txtIdProyecto.Properties.AdvancedModeOptions.Label = "Id:"
        Me.txtIdProyecto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdProyecto.Properties.Appearance.Options.UseFont = True
        Me.txtIdProyecto.Properties.AutoHeight = False
        Me.txtIdProyecto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIdProyecto.Size = New System.Drawing.Size(26, 24)
        Me.txtIdProyecto.TabIndex = 2448
        Me.txtIdProyecto.Visible = False
        Me.cmdDescargarDocOpe.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDescargarDocOpe.Appearance.Options.UseFont = True
        Me.cmdDescargarDocOpe.Appearance.Options.UseTextOptions = True
        Me.cmdDescargarDocOpe.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdDescargarDocOpe.ImageOptions.SvgImage = CType(resources.GetObject("cmdDescargarDocOpe.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdDescargarDocOpe.ImageOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.cmdDescargarDocOpe.Location = New System.Drawing.Point(20, 306)
        Me.cmdDescargarDocOpe.Name = "cmdDescargarDocOpe"
        Me.cmdDescargarDocOpe.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdDescargarDocOpe.Size = New System.Drawing.Size(296, 49)
        Me.cmdDescargarDocOpe.TabIndex = 2444
        Me.cmdDescargarDocOpe.Text = "Exportar Documentación Personal Técnico del Proyecto"
        Me.cmdImprimir.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImprimir.Appearance.Options.UseFont = True
        Me.cmdImprimir.Appearance.Options.UseTextOptions = True
        Me.cmdImprimir.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdImprimir.ImageOptions.SvgImage = CType(resources.GetObject("cmdImprimir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdImprimir.ImageOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.cmdImprimir.Location = New System.Drawing.Point(20, 392)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdImprimir.Size = New System.Drawing.Size(296, 49)
        Me.cmdImprimir.TabIndex = 2352
        Me.cmdImprimir.Text = "Imprimir Hoja de Ruta del Proyecto"
        Me.slueFormatos.EditValue = ""
        Me.slueFormatos.EnterMoveNextControl = True
        Me.slueFormatos.Location = New System.Drawing.Point(20, 447)
        Me.slueFormatos.Name = "slueFormatos"
        Me.slueFormatos.Properties.AdvancedModeOptions.Label = "Formatos de Impresión:"
        Me.slueFormatos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.slueFormatos.Properties.Appearance.Options.UseFont = True
        Me.slueFormatos.Properties.AutoHeight = False
        Me.slueFormatos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatos.Properties.NullText = ""
        Me.slueFormatos.Properties.PopupView = Me.slueViewFormatoFac
        Me.slueFormatos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormatos.Size = New System.Drawing.Size(296, 49)
        Me.slueFormatos.TabIndex = 2353
        Me.slueFormatos.Tag = ""
        '
        'slueViewFormatoFac
        '
        Me.slueViewFormatoFac.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoFac.Name = "slueViewFormatoFac"
        Me.slueViewFormatoFac.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoFac.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoFac.OptionsView.ShowGroupPanel = False
        Me.memAlojaObser.Location = New System.Drawing.Point(6, 545)
        Me.memAlojaObser.Name = "memAlojaObser"
        Me.memAlojaObser.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.memAlojaObser.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memAlojaObser.Properties.Appearance.Options.UseFont = True
        Me.memAlojaObser.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memAlojaObser.Size = New System.Drawing.Size(1106, 150)
        Me.memAlojaObser.TabIndex = 2460
        Me.memAlojaObser.ToolTipTitle = "Observaciones Horarios"
        Me.NavigationPage11.Caption = "NavigationPage11"
        Me.NavigationPage11.Controls.Add(Me.txtAlojaHotel)
        Me.NavigationPage11.Controls.Add(Me.txtAlojaHabitacion)
        Me.NavigationPage11.Controls.Add(Me.memAlojaDireccion)
        Me.NavigationPage11.Controls.Add(Me.memAlojaObser)
        Me.NavigationPage11.Controls.Add(Me.cmdAceptarAloja)
        Me.NavigationPage11.Controls.Add(Me.grdAloja)
        Me.NavigationPage11.Controls.Add(Me.txtAlojaGoogle)
        Me.NavigationPage11.Controls.Add(Me.LabelControl17)
        Me.NavigationPage11.Controls.Add(Me.txtAlojaHoraEntra)
        Me.NavigationPage11.Controls.Add(Me.txtAlojaPersonas)
        Me.NavigationPage11.Name = "NavigationPage11"
        Me.NavigationPage11.Size = New System.Drawing.Size(1615, 800)
        Me.LabelControl17.AccessibleName = "NOCAMBIAR"
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(6, 6)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(113, 21)
        Me.LabelControl17.TabIndex = 2450
        Me.LabelControl17.Text = "ALOJAMIENTO:"
        Me.grdHorarios.Location = New System.Drawing.Point(6, 86)
        Me.grdHorarios.MainView = Me.grdHorariosView
        Me.grdHorarios.Name = "grdHorarios"
        Me.grdHorarios.Size = New System.Drawing.Size(759, 493)
        Me.grdHorarios.TabIndex = 2317
        Me.grdHorarios.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdHorariosView})
        '
        'grdHorariosView
        '
        Me.grdHorariosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdHorariosBand})
        Me.BehaviorManager1.SetBehaviors(Me.grdHorariosView, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.ddHorarios)})
        Me.grdHorariosView.GridControl = Me.grdHorarios
        Me.grdHorariosView.Name = "grdHorariosView"
        Me.grdHorariosView.OptionsBehavior.Editable = False
        Me.grdHorariosView.OptionsFind.FindDelay = 100
        Me.grdHorariosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdHorariosView.OptionsSelection.MultiSelect = True
        Me.grdHorariosView.OptionsView.ShowGroupPanel = False
        Me.scBuscarPersonal.Client = Me.GridTecnicos
        Me.scBuscarPersonal.Location = New System.Drawing.Point(6, 96)
        Me.scBuscarPersonal.Name = "scBuscarPersonal"
        Me.scBuscarPersonal.Properties.AutoHeight = False
    End Sub

End Class
