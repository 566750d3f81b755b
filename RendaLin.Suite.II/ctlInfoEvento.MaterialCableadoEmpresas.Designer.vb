Partial Class ctlInfoEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlInfoEvento))
        Dim SuperToolTip38 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem18 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        slueDocPendientes.Properties.NullText = ""
        slueDocPendientes.Properties.PopupView = slueDocPendientesView
        slueDocPendientes.Size = New System.Drawing.Size(121, 23)
        slueDocPendientes.TabIndex = 2354
        slueDocPendientes.Tag = ""
        slueDocPendientes.ToolTip = "Nombre"
        slueDocPendientesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueDocPendientesView.Name = "slueDocPendientesView"
        slueDocPendientesView.OptionsFind.FindDelay = 100
        slueDocPendientesView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        slueDocPendientesView.OptionsFind.ShowClearButton = False
        slueDocPendientesView.OptionsFind.ShowCloseButton = False
        slueDocPendientesView.OptionsFind.ShowFindButton = False
        slueDocPendientesView.OptionsSelection.EnableAppearanceFocusedCell = False
        slueDocPendientesView.OptionsView.ShowGroupPanel = False
        cmdAñadirPedido.ImageOptions.SvgImage = CType(resources.GetObject("cmdAñadirPedido.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdAñadirPedido.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdAñadirPedido.Location = New System.Drawing.Point(154, 35)
        cmdAñadirPedido.Name = "cmdAñadirPedido"
        cmdAñadirPedido.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        cmdAñadirPedido.Size = New System.Drawing.Size(82, 23)
        cmdAñadirPedido.TabIndex = 2355
        cmdAñadirPedido.Text = "Añadir"
        cmdAñadirPedido.ToolTipTitle = "Introducir ó Modificar Línea de Detalle"
        LabelControl14.AccessibleName = "NOCAMBIAR"
        LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl14.Appearance.Options.UseFont = True
        LabelControl14.Location = New System.Drawing.Point(6, 6)
        LabelControl14.Name = "LabelControl14"
        LabelControl14.Size = New System.Drawing.Size(81, 21)
        LabelControl14.TabIndex = 2353
        LabelControl14.Text = "MATERIAL:"
        NavigationPage5.Caption = "NavigationPage5"
        NavigationPage5.Controls.Add(LabelControl18)
        NavigationPage5.Name = "NavigationPage5"
        NavigationPage5.Size = New System.Drawing.Size(1615, 800)
        LabelControl18.AccessibleName = "NOCAMBIAR"
        LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl18.Appearance.Options.UseFont = True
        LabelControl18.Location = New System.Drawing.Point(6, 6)
        LabelControl18.Name = "LabelControl18"
        LabelControl18.Size = New System.Drawing.Size(201, 21)
        LabelControl18.TabIndex = 2422
        LabelControl18.Text = "PAQUETES DE PRODUCTOS:"
        NavigationPage6.Caption = "NavigationPage6"
        NavigationPage6.Controls.Add(txtTituloHorario)
        NavigationPage6.Controls.Add(deHoraIniHorario)
        NavigationPage6.Controls.Add(deHoraFinHorario)
        NavigationPage6.Controls.Add(memObservacionesHorarios)
        NavigationPage6.Controls.Add(LabelControl11)
        NavigationPage6.Controls.Add(cmdAceptaHorario)
        NavigationPage6.Controls.Add(grdHorarios)
        NavigationPage6.Name = "NavigationPage6"
        NavigationPage6.Size = New System.Drawing.Size(1615, 800)
        memGoogleMaps.EditValue = ""
        memGoogleMaps.EnterMoveNextControl = True
        memGoogleMaps.Location = New System.Drawing.Point(820, 7)
        memGoogleMaps.Name = "memGoogleMaps"
        memGoogleMaps.Properties.AdvancedModeOptions.Label = "Enlace Google Maps"
        memGoogleMaps.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memGoogleMaps.Size = New System.Drawing.Size(392, 161)
        memGoogleMaps.TabIndex = 2
        memGoogleMaps.Tag = ""
        NavigationFrame1.Controls.Add(NavigationPage1)
        NavigationFrame1.Controls.Add(NavigationPage2)
        NavigationFrame1.Controls.Add(NavigationPage3)
        NavigationFrame1.Controls.Add(NavigationPage4)
        NavigationFrame1.Controls.Add(NavigationPage5)
        NavigationFrame1.Controls.Add(NavigationPage6)
        NavigationFrame1.Controls.Add(NavigationPage7)
        NavigationFrame1.Controls.Add(NavigationPage10)
        NavigationFrame1.Controls.Add(NavigationPage9)
        NavigationFrame1.Controls.Add(NavigationPage8)
        NavigationFrame1.Controls.Add(NavigationPage11)
        NavigationFrame1.Controls.Add(NavigationPage12)
        NavigationFrame1.Controls.Add(NavigationPage13)
        NavigationFrame1.Controls.Add(NavigationPage14)
        NavigationFrame1.Dock = System.Windows.Forms.DockStyle.Fill
        NavigationFrame1.Location = New System.Drawing.Point(467, 59)
        NavigationFrame1.Name = "NavigationFrame1"
        NavigationFrame1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {NavigationPage1, NavigationPage2, NavigationPage3, NavigationPage4, NavigationPage5, NavigationPage6, NavigationPage7, NavigationPage8, NavigationPage9, NavigationPage10, NavigationPage11, NavigationPage12, NavigationPage13, NavigationPage14})
        NavigationFrame1.SelectedPage = NavigationPage2
        NavigationFrame1.Size = New System.Drawing.Size(1615, 800)
        NavigationFrame1.TabIndex = 2357
        NavigationFrame1.Text = "NavigationFrame1"
        NavigationFrame1.TransitionAnimationProperties.FrameCount = 10
        NavigationFrame1.TransitionAnimationProperties.FrameInterval = 100
        NavigationPage1.Caption = "NavigationPage1"
        NavigationPage1.Controls.Add(txtObservaciones)
        NavigationPage1.Controls.Add(GridTecnicos)
        NavigationPage1.Controls.Add(scBuscarPersonal)
        NavigationPage1.Controls.Add(slueTecnicos)
        NavigationPage1.Controls.Add(LabelControl28)
        NavigationPage1.Controls.Add(cmdAceptarOper)
        NavigationPage1.Controls.Add(txtHoraFin)
        NavigationPage1.Controls.Add(cboTurnos)
        NavigationPage1.Controls.Add(cmdCancelar)
        NavigationPage1.Controls.Add(txtDietas)
        NavigationPage1.Controls.Add(txtImporteDia)
        NavigationPage1.Controls.Add(txtOperario)
        NavigationPage1.Controls.Add(slueOperarios)
        NavigationPage1.Controls.Add(txtHoraInicio)
        NavigationPage1.Name = "NavigationPage1"
        NavigationPage1.Size = New System.Drawing.Size(1615, 800)
        LabelControl28.AccessibleName = "NOCAMBIAR"
        LabelControl28.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl28.Appearance.Options.UseFont = True
        LabelControl28.Location = New System.Drawing.Point(6, 6)
        LabelControl28.Name = "LabelControl28"
        LabelControl28.Size = New System.Drawing.Size(161, 21)
        LabelControl28.TabIndex = 2351
        LabelControl28.Text = " PERSONAL TECNICO: "
        NavigationPage2.Caption = "NavigationPage2"
        NavigationPage2.Controls.Add(lblInfoGeneral)
        NavigationPage2.Controls.Add(btnCamerinos)
        NavigationPage2.Controls.Add(NavigationCamerinos)
        NavigationPage2.Controls.Add(LabelControl4)
        NavigationPage2.Controls.Add(PanelControl4)
        NavigationPage2.Name = "NavigationPage2"
        NavigationPage2.Size = New System.Drawing.Size(1615, 800)
        lblInfoGeneral.AccessibleName = "NOCAMBIAR"
        lblInfoGeneral.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblInfoGeneral.Appearance.Options.UseFont = True
        lblInfoGeneral.Location = New System.Drawing.Point(6, 6)
        lblInfoGeneral.Name = "lblInfoGeneral"
        lblInfoGeneral.Size = New System.Drawing.Size(188, 21)
        lblInfoGeneral.TabIndex = 2467
        lblInfoGeneral.Text = "INFORMACION GENERAL:"
        btnCamerinos.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnCamerinos.Appearance.Options.UseFont = True
        btnCamerinos.ImageOptions.SvgImage = CType(resources.GetObject("btnCamerinos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnCamerinos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnCamerinos.Location = New System.Drawing.Point(207, 2)
        btnCamerinos.Name = "btnCamerinos"
        btnCamerinos.Size = New System.Drawing.Size(310, 30)
        btnCamerinos.TabIndex = 2466
        btnCamerinos.Text = "Camerinos - Hospitalidad - Aparcamiento de Artistas"
        NavigationCamerinos.Controls.Add(NavigationPage18)
        NavigationCamerinos.Controls.Add(NavigationPage17)
        NavigationCamerinos.Dock = System.Windows.Forms.DockStyle.Fill
        NavigationCamerinos.Location = New System.Drawing.Point(0, 32)
        NavigationCamerinos.Name = "NavigationCamerinos"
        NavigationCamerinos.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {NavigationPage17, NavigationPage18})
        NavigationCamerinos.SelectedPage = NavigationPage17
        NavigationCamerinos.Size = New System.Drawing.Size(1274, 768)
        NavigationCamerinos.TabIndex = 2463
        NavigationCamerinos.Text = "NavigationFrame2"
        NavigationCamerinos.TransitionAnimationProperties.FrameCount = 100
        NavigationCamerinos.TransitionAnimationProperties.FrameInterval = 1000
        NavigationPage18.Caption = "NavigationPage18"
        NavigationPage18.Controls.Add(LabelControl2)
        NavigationPage18.Controls.Add(txtGoogleHosp)
        NavigationPage18.Controls.Add(LabelControl1)
        NavigationPage18.Controls.Add(txtVehiculoApto)
        NavigationPage18.Controls.Add(txtArtistaApto)
        NavigationPage18.Controls.Add(grdApto)
        NavigationPage18.Controls.Add(cmdAceptarApto)
        NavigationPage18.Controls.Add(grdHosp)
        NavigationPage18.Controls.Add(txtTituloHosp)
        NavigationPage18.Controls.Add(memObservacionesApto)
        NavigationPage18.Controls.Add(cmdAceptarHosp)
        NavigationPage18.Controls.Add(txtDescripcionHosp)
        NavigationPage18.Controls.Add(memCamerinos)
        NavigationPage18.Controls.Add(memObservacionesHosp)
        NavigationPage18.Controls.Add(txtMatriculaApto)
        NavigationPage18.Name = "NavigationPage18"
        NavigationPage18.Size = New System.Drawing.Size(1274, 768)
        LabelControl2.AccessibleName = "NOCAMBIAR"
        LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl2.Appearance.Options.UseFont = True
        LabelControl2.Location = New System.Drawing.Point(6, 410)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New System.Drawing.Size(204, 21)
        LabelControl2.TabIndex = 2463
        LabelControl2.Text = "APARCAMIENTO ARTISTAS:"
        LabelControl1.AccessibleName = "NOCAMBIAR"
        LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl1.Appearance.Options.UseFont = True
        LabelControl1.Location = New System.Drawing.Point(6, 149)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New System.Drawing.Size(117, 21)
        LabelControl1.TabIndex = 2462
        LabelControl1.Text = "HOSPITALIDAD:"
        memCamerinos.EditValue = ""
        memCamerinos.EnterMoveNextControl = True
        memCamerinos.Location = New System.Drawing.Point(6, 6)
        memCamerinos.Name = "memCamerinos"
        memCamerinos.Properties.AdvancedModeOptions.Label = "Camerinos:"
        memCamerinos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memCamerinos.Size = New System.Drawing.Size(699, 137)
        memCamerinos.TabIndex = 2461
        memCamerinos.Tag = ""
        NavigationPage17.Controls.Add(memDireccion)
        NavigationPage17.Controls.Add(txtAccesoVehiculos)
        NavigationPage17.Controls.Add(memEscenario)
        NavigationPage17.Controls.Add(memObservacionesEvento)
        NavigationPage17.Controls.Add(memCorriente)
        NavigationPage17.Controls.Add(memPersonCarga)
        NavigationPage17.Controls.Add(memLugarDescarga)
        NavigationPage17.Controls.Add(memGoogleMaps)
        NavigationPage17.Controls.Add(txtParkingCamion)
        NavigationPage17.Name = "NavigationPage17"
        NavigationPage17.Size = New System.Drawing.Size(1274, 768)
        memDireccion.Location = New System.Drawing.Point(6, 7)
        memDireccion.Name = "memDireccion"
        memDireccion.Properties.AdvancedModeOptions.Label = "Dirección:"
        memDireccion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        memDireccion.Properties.Appearance.Options.UseFont = True
        memDireccion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memDireccion.Size = New System.Drawing.Size(392, 161)
        memDireccion.TabIndex = 0
        memDireccion.ToolTipTitle = "Observaciones"
        txtAccesoVehiculos.EditValue = ""
        txtAccesoVehiculos.EnterMoveNextControl = True
        txtAccesoVehiculos.Location = New System.Drawing.Point(413, 363)
        txtAccesoVehiculos.Name = "txtAccesoVehiculos"
        txtAccesoVehiculos.Properties.AdvancedModeOptions.Label = "Acceso Vehículos:"
        txtAccesoVehiculos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtAccesoVehiculos.Size = New System.Drawing.Size(392, 161)
        txtAccesoVehiculos.TabIndex = 7
        txtAccesoVehiculos.Tag = ""
        memEscenario.Location = New System.Drawing.Point(6, 185)
        memEscenario.Name = "memEscenario"
        memEscenario.Properties.AdvancedModeOptions.Label = "Escenario:"
        memEscenario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        memEscenario.Properties.Appearance.Options.UseFont = True
        memEscenario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memEscenario.Size = New System.Drawing.Size(392, 161)
        memEscenario.TabIndex = 3
        memEscenario.ToolTipTitle = "Observaciones Horarios"
        memCorriente.Location = New System.Drawing.Point(413, 185)
        memCorriente.Name = "memCorriente"
        memCorriente.Properties.AdvancedModeOptions.Label = "Corriente:"
        memCorriente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        memCorriente.Properties.Appearance.Options.UseFont = True
        memCorriente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memCorriente.Size = New System.Drawing.Size(392, 161)
        memCorriente.TabIndex = 4
        memCorriente.ToolTipTitle = "Observaciones Horarios"
        memPersonCarga.Location = New System.Drawing.Point(820, 185)
        memPersonCarga.Name = "memPersonCarga"
        memPersonCarga.Properties.AdvancedModeOptions.Label = "Personal Carga y Descarga:"
        memPersonCarga.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        memPersonCarga.Properties.Appearance.Options.UseFont = True
        memPersonCarga.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memPersonCarga.Size = New System.Drawing.Size(392, 161)
        memPersonCarga.TabIndex = 5
        memPersonCarga.ToolTipTitle = "Observaciones Horarios"
        txtParkingCamion.Location = New System.Drawing.Point(6, 363)
        txtParkingCamion.Name = "txtParkingCamion"
        txtParkingCamion.Properties.AdvancedModeOptions.Label = "Parking:"
        txtParkingCamion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtParkingCamion.Properties.Appearance.Options.UseFont = True
        txtParkingCamion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtParkingCamion.Size = New System.Drawing.Size(392, 161)
        txtParkingCamion.TabIndex = 6
        txtParkingCamion.ToolTipTitle = "Observaciones Horarios"
        LabelControl4.AccessibleName = "NOCAMBIAR"
        LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl4.Appearance.Options.UseFont = True
        LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        LabelControl4.Location = New System.Drawing.Point(0, 0)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New System.Drawing.Size(1274, 32)
        LabelControl4.TabIndex = 2354
        PanelControl4.AccessibleName = "CONBORDE"
        PanelControl4.Controls.Add(LabelControl27)
        PanelControl4.Controls.Add(grdProyectos)
        PanelControl4.Controls.Add(txtIdProyecto)
        PanelControl4.Controls.Add(cmdNuevoProyecto)
        PanelControl4.Controls.Add(LabelControl21)
        PanelControl4.Controls.Add(cmdDescargarDocOpe)
        PanelControl4.Controls.Add(cmdImprimir)
        PanelControl4.Controls.Add(slueFormatos)
        PanelControl4.Dock = System.Windows.Forms.DockStyle.Right
        PanelControl4.Location = New System.Drawing.Point(1274, 0)
        PanelControl4.Name = "PanelControl4"
        PanelControl4.Size = New System.Drawing.Size(341, 800)
        PanelControl4.TabIndex = 2449
        LabelControl27.Appearance.BackColor = System.Drawing.Color.Transparent
        LabelControl27.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        LabelControl27.Appearance.ForeColor = System.Drawing.Color.Red
        LabelControl27.Appearance.Options.UseBackColor = True
        LabelControl27.Appearance.Options.UseFont = True
        LabelControl27.Appearance.Options.UseForeColor = True
        LabelControl27.Appearance.Options.UseTextOptions = True
        LabelControl27.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl27.Location = New System.Drawing.Point(20, 502)
        LabelControl27.Name = "LabelControl27"
        LabelControl27.Size = New System.Drawing.Size(296, 25)
        LabelControl27.TabIndex = 2451
        LabelControl27.Text = "Seleccione Archivos PDF para Unirlos a la Impresión"
        grdProyectos.AllowDrop = True
        grdProyectos.EmbeddedNavigator.Buttons.Append.Visible = False
        grdProyectos.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        grdProyectos.EmbeddedNavigator.Buttons.Edit.Visible = False
        grdProyectos.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        grdProyectos.EmbeddedNavigator.Buttons.First.Visible = False
        grdProyectos.EmbeddedNavigator.Buttons.Last.Visible = False
        grdProyectos.EmbeddedNavigator.Buttons.Next.Visible = False
        grdProyectos.EmbeddedNavigator.Buttons.NextPage.Visible = False
        grdProyectos.EmbeddedNavigator.Buttons.Prev.Visible = False
        grdProyectos.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        grdProyectos.EmbeddedNavigator.Buttons.Remove.Visible = False
        grdProyectos.EmbeddedNavigator.TextStringFormat = ""
        grdProyectos.Location = New System.Drawing.Point(-2, 34)
        grdProyectos.MainView = grdProyectosView
        grdProyectos.Name = "grdProyectos"
        grdProyectos.Size = New System.Drawing.Size(341, 200)
        grdProyectos.TabIndex = 2449
        grdProyectos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grdProyectosView})
        grdProyectosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {grdProyectosBand})
        grdProyectosView.GridControl = grdProyectos
        grdProyectosView.Name = "grdProyectosView"
        grdProyectosView.OptionsBehavior.Editable = False
        grdProyectosView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        grdProyectosView.OptionsView.ShowGroupPanel = False
        grdProyectosBand.Name = "grdProyectosBand"
        grdProyectosBand.VisibleIndex = 0
        grdProyectosBand.Width = 75
        cmdNuevoProyecto.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdNuevoProyecto.Appearance.Options.UseFont = True
        cmdNuevoProyecto.ImageOptions.SvgImage = CType(resources.GetObject("cmdNuevoProyecto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdNuevoProyecto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdNuevoProyecto.Location = New System.Drawing.Point(220, 2)
        cmdNuevoProyecto.Name = "cmdNuevoProyecto"
        cmdNuevoProyecto.Size = New System.Drawing.Size(116, 30)
        cmdNuevoProyecto.TabIndex = 2445
        cmdNuevoProyecto.Text = "Nuevo Proyecto"
        LabelControl21.AccessibleName = "NOCAMBIAR"
        LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl21.Appearance.Options.UseFont = True
        LabelControl21.Appearance.Options.UseTextOptions = True
        LabelControl21.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl21.Location = New System.Drawing.Point(0, 240)
        LabelControl21.Name = "LabelControl21"
        LabelControl21.Size = New System.Drawing.Size(341, 20)
        LabelControl21.TabIndex = 2450
        LabelControl21.Text = "Haga Click sobre el Número para cambiar de Proyecto"
        NavigationPage12.Caption = "NavigationPage12"
        NavigationPage12.Controls.Add(cmdAñadirCableado)
        NavigationPage12.Controls.Add(slueFamilias)
        NavigationPage12.Controls.Add(LabelControl19)
        NavigationPage12.Controls.Add(grdArticulos)
        NavigationPage12.Controls.Add(grdCableado)
        NavigationPage12.Name = "NavigationPage12"
        NavigationPage12.Size = New System.Drawing.Size(1615, 800)
        cmdAñadirCableado.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        cmdAñadirCableado.ImageOptions.Image = CType(resources.GetObject("cmdAñadirCableado.ImageOptions.Image"), System.Drawing.Image)
        cmdAñadirCableado.Location = New System.Drawing.Point(714, 164)
        cmdAñadirCableado.Name = "cmdAñadirCableado"
        cmdAñadirCableado.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        cmdAñadirCableado.Size = New System.Drawing.Size(47, 45)
        ToolTipTitleItem39.Text = "Acción:"
        ToolTipItem38.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem38.LeftIndent = 6
        ToolTipItem38.Text = "Asociar Códigos de Barras"
        ToolTipTitleItem40.LeftIndent = 6
        ToolTipTitleItem40.Text = "Asocia Todos los Códigos de Barras" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Seleccionados a este Lote"
        SuperToolTip38.Items.Add(ToolTipTitleItem39)
        SuperToolTip38.Items.Add(ToolTipItem38)
        SuperToolTip38.Items.Add(ToolTipSeparatorItem18)
        SuperToolTip38.Items.Add(ToolTipTitleItem40)
        cmdAñadirCableado.SuperTip = SuperToolTip38
        cmdAñadirCableado.TabIndex = 2457
        slueFamilias.EditValue = ""
        slueFamilias.EnterMoveNextControl = True
        slueFamilias.Location = New System.Drawing.Point(21, 46)
        slueFamilias.Name = "slueFamilias"
        slueFamilias.Properties.AccessibleName = "TEXTO"
        slueFamilias.Properties.AdvancedModeOptions.Label = "Familia:"
        slueFamilias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        slueFamilias.Properties.Appearance.Options.UseFont = True
        slueFamilias.Properties.AutoHeight = False
        slueFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueFamilias.Properties.NullText = ""
        slueFamilias.Properties.PopupView = slueViewFamilias
        slueFamilias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueFamilias.Size = New System.Drawing.Size(257, 34)
        slueFamilias.TabIndex = 2452
        slueFamilias.Tag = "strCodSubFamilia"
        slueFamilias.ToolTipTitle = "Código Sub Familia"
        slueViewFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewFamilias.Name = "slueViewFamilias"
        slueViewFamilias.OptionsFind.FindDelay = 100
        slueViewFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewFamilias.OptionsView.ShowGroupPanel = False
        LabelControl19.AccessibleName = "NOCAMBIAR"
        LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl19.Appearance.Options.UseFont = True
        LabelControl19.Location = New System.Drawing.Point(6, 6)
        LabelControl19.Name = "LabelControl19"
        LabelControl19.Size = New System.Drawing.Size(85, 21)
        LabelControl19.TabIndex = 2451
        LabelControl19.Text = "CABLEADO:"
        grdArticulos.Location = New System.Drawing.Point(21, 81)
        grdArticulos.MainView = grdArticulosView
        grdArticulos.Name = "grdArticulos"
        grdArticulos.Size = New System.Drawing.Size(687, 570)
        grdArticulos.TabIndex = 2253
        grdArticulos.UseEmbeddedNavigator = True
        grdArticulos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grdArticulosView})
        grdArticulosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {grdArticulosBand})
        grdArticulosView.GridControl = grdArticulos
        grdArticulosView.Name = "grdArticulosView"
        grdArticulosView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        grdArticulosView.OptionsFind.FindDelay = 100
        grdArticulosView.OptionsView.ShowGroupPanel = False
        grdArticulosBand.Name = "grdArticulosBand"
        grdArticulosBand.VisibleIndex = 0
        grdCableado.Location = New System.Drawing.Point(767, 81)
        grdCableado.MainView = grdCableadoView
        grdCableado.Name = "grdCableado"
        grdCableado.Size = New System.Drawing.Size(687, 570)
        grdCableado.TabIndex = 2252
        grdCableado.UseEmbeddedNavigator = True
        grdCableado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grdCableadoView})
        grdCableadoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {grdCableadoBand})
        grdCableadoView.GridControl = grdCableado
        grdCableadoView.Name = "grdCableadoView"
        grdCableadoView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        grdCableadoView.OptionsFind.FindDelay = 100
        grdCableadoView.OptionsView.ShowGroupPanel = False
        grdCableadoBand.Name = "grdCableadoBand"
        grdCableadoBand.VisibleIndex = 0
        NavigationPage13.Caption = "NavigationPage13"
        NavigationPage13.Controls.Add(txtNotasExterna)
        NavigationPage13.Controls.Add(memCitacionEmpresas)
        NavigationPage13.Controls.Add(txtEmpresaExterna)
        NavigationPage13.Controls.Add(cmdAceptarEmpresaExt)
        NavigationPage13.Controls.Add(txtTelExterna)
        NavigationPage13.Controls.Add(grdEmpresasExt)
        NavigationPage13.Controls.Add(txtContactoExterna)
        NavigationPage13.Controls.Add(LabelControl20)
        NavigationPage13.Name = "NavigationPage13"
        NavigationPage13.Size = New System.Drawing.Size(1615, 800)
        txtNotasExterna.EditValue = ""
        txtNotasExterna.EnterMoveNextControl = True
        txtNotasExterna.Location = New System.Drawing.Point(572, 45)
        txtNotasExterna.Name = "txtNotasExterna"
        txtNotasExterna.Properties.AdvancedModeOptions.Label = "Notas:"
        txtNotasExterna.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNotasExterna.Properties.Appearance.Options.UseFont = True
        txtNotasExterna.Properties.AutoHeight = False
        txtNotasExterna.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtNotasExterna.Size = New System.Drawing.Size(454, 35)
        txtNotasExterna.TabIndex = 2423
        txtNotasExterna.Tag = ""
        memCitacionEmpresas.Location = New System.Drawing.Point(6, 585)
        memCitacionEmpresas.Name = "memCitacionEmpresas"
        memCitacionEmpresas.Properties.AdvancedModeOptions.Label = "Observaciones"
        memCitacionEmpresas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        memCitacionEmpresas.Properties.Appearance.Options.UseFont = True
        memCitacionEmpresas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memCitacionEmpresas.Size = New System.Drawing.Size(1098, 150)
        memCitacionEmpresas.TabIndex = 2433
        memCitacionEmpresas.ToolTipTitle = "Observaciones"
        txtEmpresaExterna.EditValue = ""
        txtEmpresaExterna.EnterMoveNextControl = True
        txtEmpresaExterna.Location = New System.Drawing.Point(6, 45)
        txtEmpresaExterna.Name = "txtEmpresaExterna"
        txtEmpresaExterna.Properties.AdvancedModeOptions.Label = "Empresa:"
        txtEmpresaExterna.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtEmpresaExterna.Properties.Appearance.Options.UseFont = True
        txtEmpresaExterna.Properties.AutoHeight = False
        txtEmpresaExterna.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtEmpresaExterna.Size = New System.Drawing.Size(267, 35)
        txtEmpresaExterna.TabIndex = 2420
        txtEmpresaExterna.Tag = ""
        cmdAceptarEmpresaExt.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdAceptarEmpresaExt.Appearance.Options.UseFont = True
        cmdAceptarEmpresaExt.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarEmpresaExt.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdAceptarEmpresaExt.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdAceptarEmpresaExt.Location = New System.Drawing.Point(1032, 45)
        cmdAceptarEmpresaExt.Name = "cmdAceptarEmpresaExt"
        cmdAceptarEmpresaExt.Size = New System.Drawing.Size(72, 34)
        cmdAceptarEmpresaExt.TabIndex = 2419
        cmdAceptarEmpresaExt.Text = "Aceptar"
        txtTelExterna.EditValue = ""
        txtTelExterna.EnterMoveNextControl = True
        txtTelExterna.Location = New System.Drawing.Point(490, 45)
        txtTelExterna.Name = "txtTelExterna"
        txtTelExterna.Properties.AdvancedModeOptions.Label = "Teléfono:"
        txtTelExterna.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTelExterna.Properties.Appearance.Options.UseFont = True
        txtTelExterna.Properties.AutoHeight = False
        txtTelExterna.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtTelExterna.Size = New System.Drawing.Size(76, 35)
        txtTelExterna.TabIndex = 2422
        txtTelExterna.Tag = ""
        grdEmpresasExt.Location = New System.Drawing.Point(6, 86)
        grdEmpresasExt.MainView = grdEmpresasExtView
        grdEmpresasExt.Name = "grdEmpresasExt"
        grdEmpresasExt.Size = New System.Drawing.Size(1098, 493)
        grdEmpresasExt.TabIndex = 2430
        grdEmpresasExt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {grdEmpresasExtView})
        grdEmpresasExtView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {grdEmpresasExtBand})
        grdEmpresasExtView.GridControl = grdEmpresasExt
        grdEmpresasExtView.Name = "grdEmpresasExtView"
        grdEmpresasExtView.OptionsBehavior.Editable = False
        grdEmpresasExtView.OptionsFind.FindDelay = 100
        grdEmpresasExtView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        grdEmpresasExtView.OptionsSelection.MultiSelect = True
        grdEmpresasExtView.OptionsView.ShowGroupPanel = False
        grdEmpresasExtBand.Name = "grdEmpresasExtBand"
        grdEmpresasExtBand.VisibleIndex = 0
        grdEmpresasExtBand.Width = 75
        txtContactoExterna.EditValue = ""
        txtContactoExterna.EnterMoveNextControl = True
        txtContactoExterna.Location = New System.Drawing.Point(279, 45)
        txtContactoExterna.Name = "txtContactoExterna"
        txtContactoExterna.Properties.AdvancedModeOptions.Label = "Contacto:"
        txtContactoExterna.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtContactoExterna.Properties.Appearance.Options.UseFont = True
        txtContactoExterna.Properties.AutoHeight = False
        txtContactoExterna.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtContactoExterna.Size = New System.Drawing.Size(205, 35)
        txtContactoExterna.TabIndex = 2421
        txtContactoExterna.Tag = ""
        LabelControl20.AccessibleName = "NOCAMBIAR"
        LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl20.Appearance.Options.UseFont = True
        LabelControl20.Location = New System.Drawing.Point(6, 6)
        LabelControl20.Name = "LabelControl20"
        LabelControl20.Size = New System.Drawing.Size(164, 21)
        LabelControl20.TabIndex = 2429
        LabelControl20.Text = "EMPRESAS EXTERNAS:"
        NavigationPage14.Caption = "NavigationPage14"
        NavigationPage14.Controls.Add(PanelAdjuntos)
        NavigationPage14.Controls.Add(grdPdfEvento)
    End Sub

End Class
