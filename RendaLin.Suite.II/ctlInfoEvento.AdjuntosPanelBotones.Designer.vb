Partial Class ctlInfoEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlInfoEvento))
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.NavigationPage14.Controls.Add(Me.lblFechaCreado)
        Me.NavigationPage14.Controls.Add(Me.tnpBarra)
        Me.NavigationPage14.Controls.Add(Me.grdAdjuntos)
        Me.NavigationPage14.Controls.Add(Me.LabelControl26)
        Me.NavigationPage14.Name = "NavigationPage14"
        Me.NavigationPage14.Size = New System.Drawing.Size(1615, 800)
        Me.PanelAdjuntos.Controls.Add(Me.txtArchivoAdjunto)
        Me.PanelAdjuntos.Controls.Add(Me.txtExtension)
        Me.PanelAdjuntos.Controls.Add(Me.cmdAceptarAdjunto)
        Me.PanelAdjuntos.Controls.Add(Me.txtNotasAdjunto)
        Me.PanelAdjuntos.Location = New System.Drawing.Point(6, 65)
        Me.PanelAdjuntos.Name = "PanelAdjuntos"
        Me.PanelAdjuntos.Size = New System.Drawing.Size(1124, 45)
        Me.PanelAdjuntos.TabIndex = 2441
        Me.PanelAdjuntos.Visible = False
        '
        'txtArchivoAdjunto
        '
        Me.txtArchivoAdjunto.EditValue = ""
        Me.txtArchivoAdjunto.Enabled = False
        Me.txtArchivoAdjunto.EnterMoveNextControl = True
        Me.txtArchivoAdjunto.Location = New System.Drawing.Point(0, 5)
        Me.txtArchivoAdjunto.Name = "txtArchivoAdjunto"
        Me.txtArchivoAdjunto.Properties.AdvancedModeOptions.Label = "Descripción del Archivo"
        Me.txtArchivoAdjunto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArchivoAdjunto.Properties.Appearance.Options.UseFont = True
        Me.txtArchivoAdjunto.Properties.AutoHeight = False
        Me.txtArchivoAdjunto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtArchivoAdjunto.Size = New System.Drawing.Size(355, 35)
        Me.txtArchivoAdjunto.TabIndex = 10
        Me.txtArchivoAdjunto.Tag = ""
        '
        'txtExtension
        '
        Me.txtExtension.EditValue = ""
        Me.txtExtension.Enabled = False
        Me.txtExtension.EnterMoveNextControl = True
        Me.txtExtension.Location = New System.Drawing.Point(361, 5)
        Me.txtExtension.Name = "txtExtension"
        Me.txtExtension.Properties.AdvancedModeOptions.Label = "Extensión:"
        Me.txtExtension.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtension.Properties.Appearance.Options.UseFont = True
        Me.txtExtension.Properties.AutoHeight = False
        Me.txtExtension.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtExtension.Size = New System.Drawing.Size(70, 35)
        Me.txtExtension.TabIndex = 11
        Me.txtExtension.Tag = ""
        '
        'cmdAceptarAdjunto
        '
        Me.cmdAceptarAdjunto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptarAdjunto.Appearance.Options.UseFont = True
        Me.cmdAceptarAdjunto.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarAdjunto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarAdjunto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarAdjunto.Location = New System.Drawing.Point(1026, 5)
        Me.cmdAceptarAdjunto.Name = "cmdAceptarAdjunto"
        Me.cmdAceptarAdjunto.Size = New System.Drawing.Size(72, 34)
        Me.cmdAceptarAdjunto.TabIndex = 13
        Me.cmdAceptarAdjunto.Text = "Aceptar"
        '
        'txtNotasAdjunto
        '
        Me.txtNotasAdjunto.EditValue = ""
        Me.txtNotasAdjunto.EnterMoveNextControl = True
        Me.txtNotasAdjunto.Location = New System.Drawing.Point(437, 5)
        Me.txtNotasAdjunto.Name = "txtNotasAdjunto"
        Me.txtNotasAdjunto.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.txtNotasAdjunto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotasAdjunto.Properties.Appearance.Options.UseFont = True
        Me.txtNotasAdjunto.Properties.AutoHeight = False
        Me.txtNotasAdjunto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNotasAdjunto.Size = New System.Drawing.Size(583, 35)
        Me.txtNotasAdjunto.TabIndex = 12
        Me.txtNotasAdjunto.Tag = ""
        '
        'grdPdfEvento
        '
        Me.grdPdfEvento.Location = New System.Drawing.Point(6, 407)
        Me.grdPdfEvento.MainView = Me.grdPdfEventoView
        Me.grdPdfEvento.Name = "grdPdfEvento"
        Me.grdPdfEvento.Size = New System.Drawing.Size(1098, 285)
        Me.grdPdfEvento.TabIndex = 2440
        Me.grdPdfEvento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdPdfEventoView})
        '
        'grdPdfEventoView
        '
        Me.grdPdfEventoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdPdfEventoBand})
        Me.grdPdfEventoView.GridControl = Me.grdPdfEvento
        Me.grdPdfEventoView.Name = "grdPdfEventoView"
        Me.grdPdfEventoView.OptionsBehavior.Editable = False
        Me.grdPdfEventoView.OptionsFind.FindDelay = 100
        Me.grdPdfEventoView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdPdfEventoView.OptionsSelection.MultiSelect = True
        Me.grdPdfEventoView.OptionsView.ShowGroupPanel = False
        '
        'grdPdfEventoBand
        '
        Me.grdPdfEventoBand.Name = "grdPdfEventoBand"
        Me.grdPdfEventoBand.VisibleIndex = 0
        Me.grdPdfEventoBand.Width = 75
        '
        'lblFechaCreado
        '
        Me.lblFechaCreado.Appearance.BackColor = System.Drawing.Color.White
        Me.lblFechaCreado.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblFechaCreado.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblFechaCreado.Appearance.Options.UseBackColor = True
        Me.lblFechaCreado.Appearance.Options.UseFont = True
        Me.lblFechaCreado.Appearance.Options.UseForeColor = True
        Me.lblFechaCreado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblFechaCreado.Location = New System.Drawing.Point(11, 716)
        Me.lblFechaCreado.Name = "lblFechaCreado"
        Me.lblFechaCreado.Size = New System.Drawing.Size(762, 18)
        Me.lblFechaCreado.TabIndex = 2439
        Me.lblFechaCreado.Text = "Seleccione los PDFs que desea UNIR a la Impresión de la Hoja de Ruta"
        '
        'tnpBarra
        '
        Me.tnpBarra.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.tnpBarra.Buttons.Add(Me.nbAbrirPDF)
        Me.tnpBarra.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpBarra.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBarra.Location = New System.Drawing.Point(6, 33)
        Me.tnpBarra.Name = "tnpBarra"
        Me.tnpBarra.Size = New System.Drawing.Size(115, 31)
        Me.tnpBarra.TabIndex = 2438
        '
        'nbAbrirPDF
        '
        Me.nbAbrirPDF.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbAbrirPDF.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbAbrirPDF.Appearance.Options.UseFont = True
        Me.nbAbrirPDF.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbAbrirPDF.AppearanceDisabled.Options.UseFont = True
        Me.nbAbrirPDF.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbAbrirPDF.AppearanceHovered.Options.UseFont = True
        Me.nbAbrirPDF.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbAbrirPDF.AppearanceSelected.Options.UseFont = True
        Me.nbAbrirPDF.Caption = "Añadir"
        Me.nbAbrirPDF.ImageOptions.SvgImage = CType(resources.GetObject("nbAbrirPDF.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAbrirPDF.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAbrirPDF.Name = "nbAbrirPDF"
        ToolTipTitleItem19.Text = "Acción:"
        ToolTipItem28.Appearance.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ToolTipItem28.Appearance.Options.UseImage = True
        ToolTipItem28.ImageOptions.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        ToolTipItem28.LeftIndent = 6
        ToolTipItem28.Text = "Archivos PDF"
        ToolTipTitleItem20.LeftIndent = 6
        ToolTipTitleItem20.Text = "Buscar Archivos con Extensión PDF"
        SuperToolTip10.Items.Add(ToolTipTitleItem19)
        SuperToolTip10.Items.Add(ToolTipItem28)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipTitleItem20)
        Me.nbAbrirPDF.SuperTip = SuperToolTip10
        '
        'grdAdjuntos
        '
        Me.grdAdjuntos.Location = New System.Drawing.Point(6, 116)
        Me.grdAdjuntos.MainView = Me.grdAdjuntosView
        Me.grdAdjuntos.Name = "grdAdjuntos"
        Me.grdAdjuntos.Size = New System.Drawing.Size(1098, 285)
        Me.grdAdjuntos.TabIndex = 2435
        Me.grdAdjuntos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAdjuntosView})
        '
        'grdAdjuntosView
        '
        Me.grdAdjuntosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAdjuntosBand})
        Me.grdAdjuntosView.GridControl = Me.grdAdjuntos
        Me.grdAdjuntosView.Name = "grdAdjuntosView"
        Me.grdAdjuntosView.OptionsBehavior.Editable = False
        Me.grdAdjuntosView.OptionsFind.FindDelay = 100
        Me.grdAdjuntosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdAdjuntosView.OptionsSelection.MultiSelect = True
        Me.grdAdjuntosView.OptionsView.ShowGroupPanel = False
        '
        'grdAdjuntosBand
        '
        Me.grdAdjuntosBand.Name = "grdAdjuntosBand"
        Me.grdAdjuntosBand.VisibleIndex = 0
        Me.grdAdjuntosBand.Width = 75
        '
        'LabelControl26
        '
        Me.LabelControl26.AccessibleName = "NOCAMBIAR"
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Location = New System.Drawing.Point(6, 6)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(115, 21)
        Me.LabelControl26.TabIndex = 2434
        Me.LabelControl26.Text = "ARCHIVOS PDF:"
        '
        'cmdAsignar
        '
        Me.cmdAsignar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdAsignar.Appearance.Options.UseFont = True
        Me.cmdAsignar.Appearance.Options.UseTextOptions = True
        Me.cmdAsignar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdAsignar.ImageOptions.SvgImage = CType(resources.GetObject("cmdAsignar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAsignar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAsignar.Location = New System.Drawing.Point(6, 141)
        Me.cmdAsignar.Name = "cmdAsignar"
        Me.cmdAsignar.Size = New System.Drawing.Size(118, 43)
        Me.cmdAsignar.TabIndex = 102
        Me.cmdAsignar.Text = "Asignar Operarios"
        '
        'NavigationFrameMain
        '
        Me.NavigationFrameMain.Controls.Add(Me.NavigationPage15)
        Me.NavigationFrameMain.Controls.Add(Me.NavigationPage16)
        Me.NavigationFrameMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationFrameMain.Location = New System.Drawing.Point(0, 0)
        Me.NavigationFrameMain.Name = "NavigationFrameMain"
        Me.NavigationFrameMain.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage15, Me.NavigationPage16})
        Me.NavigationFrameMain.SelectedPage = Me.NavigationPage15
        Me.NavigationFrameMain.Size = New System.Drawing.Size(2102, 879)
        Me.NavigationFrameMain.TabIndex = 1768
        Me.NavigationFrameMain.Text = "NavigationFrame2"
        Me.NavigationFrameMain.TransitionAnimationProperties.FrameCount = 100
        Me.NavigationFrameMain.TransitionAnimationProperties.FrameInterval = 1000
        '
        'NavigationPage15
        '
        Me.NavigationPage15.Caption = "NavigationPage15"
        Me.NavigationPage15.Controls.Add(Me.NavigationFrame1)
        Me.NavigationPage15.Controls.Add(Me.PanelSeleccionDias)
        Me.NavigationPage15.Controls.Add(Me.LabelControl33)
        Me.NavigationPage15.Controls.Add(Me.LabelControl31)
        Me.NavigationPage15.Controls.Add(Me.PanelBotones)
        Me.NavigationPage15.Controls.Add(Me.PanelControl1)
        Me.NavigationPage15.Controls.Add(Me.LabelControl30)
        Me.NavigationPage15.Controls.Add(Me.LabelControl32)
        Me.NavigationPage15.Name = "NavigationPage15"
        Me.NavigationPage15.Size = New System.Drawing.Size(2102, 879)
        '
        'PanelSeleccionDias
        '
        Me.PanelSeleccionDias.AccessibleName = "CONBORDE"
        Me.PanelSeleccionDias.Controls.Add(Me.dtFechaTrabajo)
        Me.PanelSeleccionDias.Controls.Add(Me.cmdAceptarDiaTrabajo)
        Me.PanelSeleccionDias.Controls.Add(Me.grdDiasEvento)
        Me.PanelSeleccionDias.Controls.Add(Me.chkDiaTrabajo)
        Me.PanelSeleccionDias.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelSeleccionDias.Location = New System.Drawing.Point(153, 59)
        Me.PanelSeleccionDias.Name = "PanelSeleccionDias"
        Me.PanelSeleccionDias.Size = New System.Drawing.Size(314, 800)
        Me.PanelSeleccionDias.TabIndex = 2466
        Me.PanelSeleccionDias.Visible = False
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl33.Appearance.Options.UseBackColor = True
        Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl33.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl33.Location = New System.Drawing.Point(2082, 59)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(20, 800)
        Me.LabelControl33.TabIndex = 2465
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl31.Appearance.Options.UseBackColor = True
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl31.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl31.Location = New System.Drawing.Point(143, 59)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(10, 800)
        Me.LabelControl31.TabIndex = 2463
        '
        'PanelBotones
        '
        Me.PanelBotones.Controls.Add(Me.aceAdjuntarArchivos)
        Me.PanelBotones.Controls.Add(Me.aceEmpresasExternas)
        Me.PanelBotones.Controls.Add(Me.cmdCableado)
        Me.PanelBotones.Controls.Add(Me.cmdAsignar)
        Me.PanelBotones.Controls.Add(Me.aceAlojamiento)
        Me.PanelBotones.Controls.Add(Me.acePaquetes)
        Me.PanelBotones.Controls.Add(Me.aceTransporte)
        Me.PanelBotones.Controls.Add(Me.aceMaterial)
        Me.PanelBotones.Controls.Add(Me.aceHorarios)
        Me.PanelBotones.Controls.Add(Me.aceTecnicos)
        Me.PanelBotones.Controls.Add(Me.aceContactos)
        Me.PanelBotones.Controls.Add(Me.aceEvento)
        Me.PanelBotones.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelBotones.Location = New System.Drawing.Point(10, 59)
        Me.PanelBotones.Name = "PanelBotones"
        Me.PanelBotones.Size = New System.Drawing.Size(133, 800)
        Me.PanelBotones.TabIndex = 2360
        '
        'aceAdjuntarArchivos
        '
        Me.aceAdjuntarArchivos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.aceAdjuntarArchivos.Appearance.Options.UseFont = True
        Me.aceAdjuntarArchivos.Appearance.Options.UseTextOptions = True
        Me.aceAdjuntarArchivos.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.aceAdjuntarArchivos.ImageOptions.SvgImage = CType(resources.GetObject("aceAdjuntarArchivos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAdjuntarArchivos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceAdjuntarArchivos.Location = New System.Drawing.Point(6, 484)
        Me.aceAdjuntarArchivos.Name = "aceAdjuntarArchivos"
        Me.aceAdjuntarArchivos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.aceAdjuntarArchivos.Size = New System.Drawing.Size(118, 43)
        Me.aceAdjuntarArchivos.TabIndex = 2451
        Me.aceAdjuntarArchivos.Text = "Archivos PDF"
        '
        'aceEmpresasExternas
        '
        Me.aceEmpresasExternas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.aceEmpresasExternas.Appearance.Options.UseFont = True
        Me.aceEmpresasExternas.Appearance.Options.UseTextOptions = True
        Me.aceEmpresasExternas.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.aceEmpresasExternas.ImageOptions.SvgImage = CType(resources.GetObject("aceEmpresasExternas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceEmpresasExternas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceEmpresasExternas.Location = New System.Drawing.Point(6, 435)
        Me.aceEmpresasExternas.Name = "aceEmpresasExternas"
        Me.aceEmpresasExternas.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.aceEmpresasExternas.Size = New System.Drawing.Size(118, 43)
        Me.aceEmpresasExternas.TabIndex = 2450
        Me.aceEmpresasExternas.Text = "Empresas Externas"
        '
        'cmdCableado
        '
        Me.cmdCableado.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdCableado.Appearance.Options.UseFont = True
        Me.cmdCableado.Appearance.Options.UseTextOptions = True
        Me.cmdCableado.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdCableado.ImageOptions.SvgImage = CType(resources.GetObject("cmdCableado.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCableado.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCableado.Location = New System.Drawing.Point(6, 582)
        Me.cmdCableado.Name = "cmdCableado"
        Me.cmdCableado.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCableado.Size = New System.Drawing.Size(118, 43)
        Me.cmdCableado.TabIndex = 2449
        Me.cmdCableado.Text = "Cableado"
        Me.cmdCableado.Visible = False
        '
        'aceAlojamiento
        '
        Me.aceAlojamiento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.aceAlojamiento.Appearance.Options.UseFont = True
        Me.aceAlojamiento.Appearance.Options.UseTextOptions = True
        Me.aceAlojamiento.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.aceAlojamiento.ImageOptions.SvgImage = CType(resources.GetObject("aceAlojamiento.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAlojamiento.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceAlojamiento.Location = New System.Drawing.Point(6, 386)
        Me.aceAlojamiento.Name = "aceAlojamiento"
        Me.aceAlojamiento.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.aceAlojamiento.Size = New System.Drawing.Size(118, 43)
        Me.aceAlojamiento.TabIndex = 2420
        Me.aceAlojamiento.Text = "Alojamiento"
        '
        'acePaquetes
        '
        Me.acePaquetes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.acePaquetes.Appearance.Options.UseFont = True
        Me.acePaquetes.Appearance.Options.UseTextOptions = True
        Me.acePaquetes.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.acePaquetes.ImageOptions.SvgImage = CType(resources.GetObject("acePaquetes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.acePaquetes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.acePaquetes.Location = New System.Drawing.Point(6, 533)
        Me.acePaquetes.Name = "acePaquetes"
        Me.acePaquetes.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.acePaquetes.Size = New System.Drawing.Size(118, 43)
        Me.acePaquetes.TabIndex = 2421
        Me.acePaquetes.Text = "Paquetes de Productos"
        Me.acePaquetes.Visible = False
        '
        'aceTransporte
        '
        Me.aceTransporte.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.aceTransporte.Appearance.Options.UseFont = True
        Me.aceTransporte.Appearance.Options.UseTextOptions = True
        Me.aceTransporte.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.aceTransporte.ImageOptions.SvgImage = CType(resources.GetObject("aceTransporte.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceTransporte.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceTransporte.Location = New System.Drawing.Point(6, 337)
        Me.aceTransporte.Name = "aceTransporte"
        Me.aceTransporte.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.aceTransporte.Size = New System.Drawing.Size(118, 43)
        Me.aceTransporte.TabIndex = 2417
        Me.aceTransporte.Text = "Transporte"
        '
        'aceMaterial
        '
        Me.aceMaterial.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.aceMaterial.Appearance.Options.UseFont = True
        Me.aceMaterial.Appearance.Options.UseTextOptions = True
        Me.aceMaterial.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.aceMaterial.ImageOptions.SvgImage = CType(resources.GetObject("aceMaterial.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceMaterial.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceMaterial.Location = New System.Drawing.Point(6, 288)
        Me.aceMaterial.Name = "aceMaterial"
        Me.aceMaterial.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.aceMaterial.Size = New System.Drawing.Size(118, 43)
        Me.aceMaterial.TabIndex = 2416
        Me.aceMaterial.Text = "Material (Pedidos)"
        '
        'aceHorarios
        '
        Me.aceHorarios.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.aceHorarios.Appearance.Options.UseFont = True
        Me.aceHorarios.Appearance.Options.UseTextOptions = True
        Me.aceHorarios.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.aceHorarios.ImageOptions.SvgImage = CType(resources.GetObject("aceHorarios.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceHorarios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceHorarios.Location = New System.Drawing.Point(6, 190)
        Me.aceHorarios.Name = "aceHorarios"
        Me.aceHorarios.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.aceHorarios.Size = New System.Drawing.Size(118, 43)
        Me.aceHorarios.TabIndex = 2415
        Me.aceHorarios.Text = "Horarios"
        '
        'aceTecnicos
        '
        Me.aceTecnicos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.aceTecnicos.Appearance.Options.UseFont = True
        Me.aceTecnicos.Appearance.Options.UseTextOptions = True
        Me.aceTecnicos.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.aceTecnicos.ImageOptions.SvgImage = CType(resources.GetObject("aceTecnicos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceTecnicos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceTecnicos.Location = New System.Drawing.Point(5, 92)
        Me.aceTecnicos.Name = "aceTecnicos"
        Me.aceTecnicos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.aceTecnicos.Size = New System.Drawing.Size(118, 43)
        Me.aceTecnicos.TabIndex = 2414
        Me.aceTecnicos.Text = "Personal Técnico"
        '
        'aceContactos
        '
        Me.aceContactos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.aceContactos.Appearance.Options.UseFont = True
        Me.aceContactos.Appearance.Options.UseTextOptions = True
        Me.aceContactos.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.aceContactos.ImageOptions.SvgImage = CType(resources.GetObject("aceContactos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceContactos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceContactos.Location = New System.Drawing.Point(6, 239)
        Me.aceContactos.Name = "aceContactos"
        Me.aceContactos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.aceContactos.Size = New System.Drawing.Size(118, 43)
        Me.aceContactos.TabIndex = 2412
        Me.aceContactos.Text = "Contactos"
        '
        'aceEvento
        '
        Me.aceEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.aceEvento.Appearance.Options.UseFont = True
        Me.aceEvento.Appearance.Options.UseTextOptions = True
        Me.aceEvento.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.aceEvento.ImageOptions.SvgImage = CType(resources.GetObject("aceEvento.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceEvento.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceEvento.Location = New System.Drawing.Point(5, 43)
        Me.aceEvento.Name = "aceEvento"
        Me.aceEvento.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.aceEvento.Size = New System.Drawing.Size(118, 43)
        Me.aceEvento.TabIndex = 2351
        Me.aceEvento.Text = "Información Evento"
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(10, 859)
        Me.LabelControl30.TabIndex = 2462
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl32.Appearance.Options.UseBackColor = True
        Me.LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl32.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl32.Location = New System.Drawing.Point(0, 859)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(2102, 20)
        Me.LabelControl32.TabIndex = 2464
        '
        'NavigationPage16
        '
        Me.NavigationPage16.Caption = "NavigationPage16"
        Me.NavigationPage16.Controls.Add(Me.CtlAsignarOperarios1)
        Me.NavigationPage16.Controls.Add(Me.LabelControl7)
        Me.NavigationPage16.Controls.Add(Me.LabelControl9)
        Me.NavigationPage16.Controls.Add(Me.LabelControl29)
        Me.NavigationPage16.Name = "NavigationPage16"
        Me.NavigationPage16.Size = New System.Drawing.Size(2102, 879)
        '
        'CtlAsignarOperarios1
        '
        Me.CtlAsignarOperarios1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlAsignarOperarios1.Location = New System.Drawing.Point(20, 0)
        Me.CtlAsignarOperarios1.Name = "CtlAsignarOperarios1"
        Me.CtlAsignarOperarios1.Size = New System.Drawing.Size(2062, 859)
        Me.CtlAsignarOperarios1.TabIndex = 1
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl7.Location = New System.Drawing.Point(2082, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(20, 859)
        Me.LabelControl7.TabIndex = 1760
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl9.Location = New System.Drawing.Point(20, 859)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(2082, 20)
        Me.LabelControl9.TabIndex = 1759
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl29.Appearance.Options.UseBackColor = True
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl29.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl29.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(20, 879)
        Me.LabelControl29.TabIndex = 1758
        '
        'adornerUIManager1
        '
        Me.adornerUIManager1.Elements.Add(Me.BadgeContactos)
        Me.adornerUIManager1.Elements.Add(Me.BadgeEscenarios)
        Me.adornerUIManager1.Elements.Add(Me.BadgeTecnicos)
        Me.adornerUIManager1.Elements.Add(Me.BadgeHorarios)
        Me.adornerUIManager1.Elements.Add(Me.BadgeMaterial)
        Me.adornerUIManager1.Elements.Add(Me.BadgeTransporte)
        Me.adornerUIManager1.Elements.Add(Me.BadgeAloja)
        Me.adornerUIManager1.Elements.Add(Me.BadgePaquetes)
        Me.adornerUIManager1.Elements.Add(Me.BadgeEmpresasExt)
        Me.adornerUIManager1.Elements.Add(Me.BadgeCableado)
        Me.adornerUIManager1.Elements.Add(Me.BadgeAdjuntos)
        Me.adornerUIManager1.Owner = Me
        '
        'BadgeContactos
        '
        Me.BadgeContactos.Properties.Location = CType(System.Drawing.ContentAlignment.MiddleRight, System.Nullable(Of System.Drawing.ContentAlignment))
        Me.BadgeContactos.Properties.PaintStyle = CType(CType(3, DevExpress.Utils.VisualEffects.BadgePaintStyle), System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle))
        Me.BadgeContactos.TargetElement = Me.aceContactos
        '
        'BadgeEscenarios
        '
        Me.BadgeEscenarios.Properties.Location = CType(System.Drawing.ContentAlignment.MiddleRight, System.Nullable(Of System.Drawing.ContentAlignment))
        Me.BadgeEscenarios.Properties.PaintStyle = CType(CType(3, DevExpress.Utils.VisualEffects.BadgePaintStyle), System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle))
        '
        'BadgeTecnicos
        '
        Me.BadgeTecnicos.Properties.Location = CType(System.Drawing.ContentAlignment.MiddleRight, System.Nullable(Of System.Drawing.ContentAlignment))
        Me.BadgeTecnicos.Properties.PaintStyle = CType(CType(3, DevExpress.Utils.VisualEffects.BadgePaintStyle), System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle))
        Me.BadgeTecnicos.TargetElement = Me.aceTecnicos
        '
        'BadgeHorarios
        '
        Me.BadgeHorarios.Properties.Location = CType(System.Drawing.ContentAlignment.MiddleRight, System.Nullable(Of System.Drawing.ContentAlignment))
        Me.BadgeHorarios.Properties.PaintStyle = CType(CType(3, DevExpress.Utils.VisualEffects.BadgePaintStyle), System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle))
        Me.BadgeHorarios.TargetElement = Me.aceHorarios
        '
        'BadgeMaterial
        '
        Me.BadgeMaterial.Properties.Location = CType(System.Drawing.ContentAlignment.MiddleRight, System.Nullable(Of System.Drawing.ContentAlignment))
        Me.BadgeMaterial.Properties.PaintStyle = CType(CType(3, DevExpress.Utils.VisualEffects.BadgePaintStyle), System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle))
        Me.BadgeMaterial.TargetElement = Me.aceMaterial
        '
        'BadgeTransporte
        '
        Me.BadgeTransporte.Properties.Location = CType(System.Drawing.ContentAlignment.MiddleRight, System.Nullable(Of System.Drawing.ContentAlignment))
        Me.BadgeTransporte.Properties.PaintStyle = CType(CType(3, DevExpress.Utils.VisualEffects.BadgePaintStyle), System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle))
        Me.BadgeTransporte.TargetElement = Me.aceTransporte
        '
        'BadgeAloja
        '
        Me.BadgeAloja.Properties.Location = CType(System.Drawing.ContentAlignment.MiddleRight, System.Nullable(Of System.Drawing.ContentAlignment))
        Me.BadgeAloja.Properties.PaintStyle = CType(CType(3, DevExpress.Utils.VisualEffects.BadgePaintStyle), System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle))
        Me.BadgeAloja.TargetElement = Me.aceAlojamiento
        '
        'BadgePaquetes
        '
        Me.BadgePaquetes.Properties.Location = CType(System.Drawing.ContentAlignment.MiddleRight, System.Nullable(Of System.Drawing.ContentAlignment))
        Me.BadgePaquetes.Properties.PaintStyle = CType(CType(3, DevExpress.Utils.VisualEffects.BadgePaintStyle), System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle))
        Me.BadgePaquetes.TargetElement = Me.acePaquetes
        '
        'BadgeEmpresasExt
        '
        Me.BadgeEmpresasExt.Properties.Location = CType(System.Drawing.ContentAlignment.MiddleRight, System.Nullable(Of System.Drawing.ContentAlignment))
        Me.BadgeEmpresasExt.Properties.PaintStyle = CType(CType(3, DevExpress.Utils.VisualEffects.BadgePaintStyle), System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle))
        Me.BadgeEmpresasExt.TargetElement = Me.aceEmpresasExternas
        '
        'BadgeCableado
        '
        Me.BadgeCableado.Properties.Location = CType(System.Drawing.ContentAlignment.MiddleRight, System.Nullable(Of System.Drawing.ContentAlignment))
        Me.BadgeCableado.Properties.PaintStyle = CType(CType(3, DevExpress.Utils.VisualEffects.BadgePaintStyle), System.Nullable(Of DevExpress.Utils.VisualEffects.BadgePaintStyle))
    End Sub

End Class
