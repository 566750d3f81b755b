Partial Class ctlAsignarOperarios
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlAsignarOperarios))
      Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
      Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
      Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
      Me.Panel = New DevExpress.XtraEditors.PanelControl()
      Me.lblEvento = New DevExpress.XtraEditors.MemoEdit()
      Me.PanelFiltro = New DevExpress.XtraEditors.PanelControl()
      Me.cmdSemanaSiguiente = New DevExpress.XtraEditors.SimpleButton()
      Me.btnFiltrar = New DevExpress.XtraEditors.SimpleButton()
      Me.cmdSemanaAnterior = New DevExpress.XtraEditors.SimpleButton()
      Me.txtInfoFecha = New DevExpress.XtraEditors.TextEdit()
      Me.slueProyectos = New DevExpress.XtraEditors.SearchLookUpEdit()
      Me.slueProyectosView = New DevExpress.XtraGrid.Views.Grid.GridView()
      Me.txtProyectoSeleccionado = New DevExpress.XtraEditors.MemoEdit()
      Me.cmdSalir = New DevExpress.XtraEditors.SimpleButton()
      Me.PanelSeleccEventos = New DevExpress.XtraEditors.PanelControl()
      Me.sbCerrarPanelEventos = New DevExpress.XtraEditors.SimpleButton()
      Me.sbMostrarPanelEventos = New DevExpress.XtraEditors.SimpleButton()
      Me.SearchControl1 = New DevExpress.XtraEditors.SearchControl()
      Me.grdEventos = New DevExpress.XtraGrid.GridControl()
      Me.grdEventosView = New DevExpress.XtraGrid.Views.Tile.TileView()
      Me.TileViewColumn1 = New DevExpress.XtraGrid.Columns.TileViewColumn()
      Me.TileViewColumn2 = New DevExpress.XtraGrid.Columns.TileViewColumn()
      Me.TileViewColumn3 = New DevExpress.XtraGrid.Columns.TileViewColumn()
      Me.svgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
      Me.PanelBajo = New DevExpress.XtraEditors.PanelControl()
      Me.PanelOperarios = New DevExpress.XtraEditors.PanelControl()
      Me.TileOperarios = New DevExpress.XtraGrid.GridControl()
      Me.TileViewOperarios = New DevExpress.XtraGrid.Views.Tile.TileView()
      Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
      Me.slueTecnicos = New DevExpress.XtraEditors.SearchLookUpEdit()
      Me.slueViewTecnicos = New DevExpress.XtraGrid.Views.Grid.GridView()
      Me.scOperarios = New DevExpress.XtraEditors.SearchControl()
      Me.cboTipo = New DevExpress.XtraEditors.ComboBoxEdit()
      Me.PanelOperEvento = New DevExpress.XtraEditors.PanelControl()
      Me.gridOperariosHR = New DevExpress.XtraGrid.GridControl()
      Me.gridOperariosHRView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
      Me.gridTecnicosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
      Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
      Me.scOperariosHR = New DevExpress.XtraEditors.SearchControl()
      Me.cmdMostrarPanelAltas = New DevExpress.XtraEditors.SimpleButton()
      Me.cmdAnularDiaCompletado = New DevExpress.XtraEditors.SimpleButton()
      Me.cmdDiaCompletado = New DevExpress.XtraEditors.SimpleButton()
      Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
      Me.PanelTrabajos = New DevExpress.XtraEditors.PanelControl()
      Me.grdTipoProfesion = New DevExpress.XtraGrid.GridControl()
      Me.grdTipoProfesionView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
      Me.grdTipoProfesionBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
      Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
      Me.SearchControl2 = New DevExpress.XtraEditors.SearchControl()
      Me.PanelListadoEventos = New DevExpress.XtraEditors.PanelControl()
      Me.PanelAñadirDia = New DevExpress.XtraEditors.PanelControl()
      Me.cmdAceptarDiaTrabajo = New DevExpress.XtraEditors.SimpleButton()
      Me.chkDiaTrabajo = New DevExpress.XtraEditors.CheckEdit()
      Me.dtFechaTrabajo = New DevExpress.XtraEditors.DateEdit()
      Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
      Me.TileEventos = New DevExpress.XtraGrid.GridControl()
      Me.TileEventosView = New DevExpress.XtraGrid.Views.Tile.TileView()
      Me.colNombreCliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
      Me.colnumID = New DevExpress.XtraGrid.Columns.TileViewColumn()
      Me.colfecDiaEvento = New DevExpress.XtraGrid.Columns.TileViewColumn()
      Me.colsTecnicos = New DevExpress.XtraGrid.Columns.TileViewColumn()
      Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
      Me.scBuscarEventos = New DevExpress.XtraEditors.SearchControl()
      Me.tvnumCodigo = New DevExpress.XtraGrid.Columns.TileViewColumn()
      Me.tvnumPrecioDia = New DevExpress.XtraGrid.Columns.TileViewColumn()
      Me.tvstrNombre = New DevExpress.XtraGrid.Columns.TileViewColumn()
      Me.tvstrApellidos = New DevExpress.XtraGrid.Columns.TileViewColumn()
      Me.tvstrDescripcion = New DevExpress.XtraGrid.Columns.TileViewColumn()
      Me.DDOperariosHR = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
      Me.DDOperarios = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
      Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
      Me.notificationMessageTemplate1 = New DevExpress.Utils.Html.HtmlTemplate()
      Me.confirmMessageTemplate2 = New DevExpress.Utils.Html.HtmlTemplate()
      Me.confirmMessageTemplate1 = New DevExpress.Utils.Html.HtmlTemplate()
      Me.htmlMessageTemplateCollection = New DevExpress.Utils.Html.HtmlTemplateCollection()
      Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
      CType(Me.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.Panel.SuspendLayout()
      CType(Me.lblEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PanelFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelFiltro.SuspendLayout()
      CType(Me.txtInfoFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.slueProyectos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.slueProyectosView, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtProyectoSeleccionado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PanelSeleccEventos, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelSeleccEventos.SuspendLayout()
      CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.grdEventos, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.grdEventosView, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PanelBajo, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelBajo.SuspendLayout()
      CType(Me.PanelOperarios, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelOperarios.SuspendLayout()
      CType(Me.TileOperarios, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TileViewOperarios, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelControl3.SuspendLayout()
      CType(Me.slueTecnicos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.slueViewTecnicos, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.scOperarios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.cboTipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PanelOperEvento, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelOperEvento.SuspendLayout()
      CType(Me.gridOperariosHR, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.gridOperariosHRView, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelControl2.SuspendLayout()
      CType(Me.scOperariosHR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PanelTrabajos, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelTrabajos.SuspendLayout()
      CType(Me.grdTipoProfesion, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.grdTipoProfesionView, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelControl4.SuspendLayout()
      CType(Me.SearchControl2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PanelListadoEventos, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelListadoEventos.SuspendLayout()
      CType(Me.PanelAñadirDia, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelAñadirDia.SuspendLayout()
      CType(Me.chkDiaTrabajo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.dtFechaTrabajo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.dtFechaTrabajo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TileEventos, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TileEventosView, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelBuscar.SuspendLayout()
      CType(Me.scBuscarEventos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'Panel
      '
      Me.Panel.Controls.Add(Me.lblEvento)
      Me.Panel.Controls.Add(Me.PanelFiltro)
      Me.Panel.Controls.Add(Me.slueProyectos)
      Me.Panel.Controls.Add(Me.txtProyectoSeleccionado)
      Me.Panel.Controls.Add(Me.cmdSalir)
      Me.Panel.Dock = System.Windows.Forms.DockStyle.Top
      Me.Panel.Location = New System.Drawing.Point(0, 0)
      Me.Panel.Name = "Panel"
      Me.Panel.Size = New System.Drawing.Size(2052, 59)
      Me.Panel.TabIndex = 1764
      '
      'lblEvento
      '
      Me.lblEvento.EditValue = ""
      Me.lblEvento.Enabled = False
      Me.lblEvento.Location = New System.Drawing.Point(133, 3)
      Me.lblEvento.Name = "lblEvento"
      Me.lblEvento.Properties.AdvancedModeOptions.Label = "Evento:"
      Me.lblEvento.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblEvento.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
      Me.lblEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblEvento.Properties.Appearance.Options.UseFont = True
      Me.lblEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
      Me.lblEvento.Size = New System.Drawing.Size(518, 51)
      Me.lblEvento.TabIndex = 2471
      Me.lblEvento.ToolTipTitle = "Observaciones"
      Me.lblEvento.Visible = False
      '
      'PanelFiltro
      '
      Me.PanelFiltro.Controls.Add(Me.cmdSemanaSiguiente)
      Me.PanelFiltro.Controls.Add(Me.btnFiltrar)
      Me.PanelFiltro.Controls.Add(Me.cmdSemanaAnterior)
      Me.PanelFiltro.Controls.Add(Me.txtInfoFecha)
      Me.PanelFiltro.Location = New System.Drawing.Point(1010, 4)
      Me.PanelFiltro.Name = "PanelFiltro"
      Me.PanelFiltro.Size = New System.Drawing.Size(1040, 51)
      Me.PanelFiltro.TabIndex = 1765
      '
      'cmdSemanaSiguiente
      '
      Me.cmdSemanaSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdSemanaSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      Me.cmdSemanaSiguiente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
      Me.cmdSemanaSiguiente.Location = New System.Drawing.Point(843, 2)
      Me.cmdSemanaSiguiente.Name = "cmdSemanaSiguiente"
      Me.cmdSemanaSiguiente.Size = New System.Drawing.Size(25, 47)
      Me.cmdSemanaSiguiente.TabIndex = 1768
      '
      'btnFiltrar
      '
      Me.btnFiltrar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.btnFiltrar.Appearance.Options.UseFont = True
      Me.btnFiltrar.ImageOptions.SvgImage = CType(resources.GetObject("btnFiltrar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      Me.btnFiltrar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
      Me.btnFiltrar.Location = New System.Drawing.Point(344, 2)
      Me.btnFiltrar.Name = "btnFiltrar"
      Me.btnFiltrar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
      Me.btnFiltrar.Size = New System.Drawing.Size(94, 47)
      Me.btnFiltrar.TabIndex = 1744
      Me.btnFiltrar.Text = "Actualizar"
      '
      'cmdSemanaAnterior
      '
      Me.cmdSemanaAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdSemanaAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      Me.cmdSemanaAnterior.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
      Me.cmdSemanaAnterior.Location = New System.Drawing.Point(593, 2)
      Me.cmdSemanaAnterior.Name = "cmdSemanaAnterior"
      Me.cmdSemanaAnterior.Size = New System.Drawing.Size(25, 47)
      Me.cmdSemanaAnterior.TabIndex = 1769
      '
      'txtInfoFecha
      '
      Me.txtInfoFecha.EditValue = ""
      Me.txtInfoFecha.EnterMoveNextControl = True
      Me.txtInfoFecha.Location = New System.Drawing.Point(623, 2)
      Me.txtInfoFecha.Name = "txtInfoFecha"
      Me.txtInfoFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtInfoFecha.Properties.Appearance.Options.UseFont = True
      Me.txtInfoFecha.Properties.Appearance.Options.UseTextOptions = True
      Me.txtInfoFecha.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
      Me.txtInfoFecha.Properties.AutoHeight = False
      Me.txtInfoFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
      Me.txtInfoFecha.Size = New System.Drawing.Size(215, 47)
      Me.txtInfoFecha.TabIndex = 1745
      Me.txtInfoFecha.Tag = ""
      '
      'slueProyectos
      '
      Me.slueProyectos.EditValue = " "
      Me.slueProyectos.Location = New System.Drawing.Point(657, 3)
      Me.slueProyectos.Name = "slueProyectos"
      Me.slueProyectos.Properties.AdvancedModeOptions.Label = "Proyecto:"
      Me.slueProyectos.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.slueProyectos.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
      Me.slueProyectos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
      Me.slueProyectos.Properties.Appearance.Options.UseFont = True
      Me.slueProyectos.Properties.AutoHeight = False
      Me.slueProyectos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
      Me.slueProyectos.Properties.NullText = ""
      Me.slueProyectos.Properties.PopupView = Me.slueProyectosView
      Me.slueProyectos.Size = New System.Drawing.Size(325, 51)
      Me.slueProyectos.TabIndex = 2470
      Me.slueProyectos.Visible = False
      '
      'slueProyectosView
      '
      Me.slueProyectosView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
      Me.slueProyectosView.Name = "slueProyectosView"
      Me.slueProyectosView.OptionsSelection.EnableAppearanceFocusedCell = False
      Me.slueProyectosView.OptionsView.ShowGroupPanel = False
      '
      'txtProyectoSeleccionado
      '
      Me.txtProyectoSeleccionado.EditValue = ""
      Me.txtProyectoSeleccionado.Enabled = False
      Me.txtProyectoSeleccionado.Location = New System.Drawing.Point(657, 3)
      Me.txtProyectoSeleccionado.Name = "txtProyectoSeleccionado"
      Me.txtProyectoSeleccionado.Properties.AdvancedModeOptions.Label = "Proyecto:"
      Me.txtProyectoSeleccionado.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtProyectoSeleccionado.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
      Me.txtProyectoSeleccionado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtProyectoSeleccionado.Properties.Appearance.Options.UseFont = True
      Me.txtProyectoSeleccionado.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
      Me.txtProyectoSeleccionado.Size = New System.Drawing.Size(306, 51)
      Me.txtProyectoSeleccionado.TabIndex = 2469
      Me.txtProyectoSeleccionado.ToolTipTitle = "Observaciones"
      Me.txtProyectoSeleccionado.Visible = False
      '
      'cmdSalir
      '
      Me.cmdSalir.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
      Me.cmdSalir.Appearance.Options.UseFont = True
      Me.cmdSalir.Appearance.Options.UseTextOptions = True
      Me.cmdSalir.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
      Me.cmdSalir.ImageOptions.SvgImage = CType(resources.GetObject("cmdSalir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      Me.cmdSalir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
      Me.cmdSalir.Location = New System.Drawing.Point(7, 3)
      Me.cmdSalir.Name = "cmdSalir"
      Me.cmdSalir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
      Me.cmdSalir.Size = New System.Drawing.Size(66, 51)
      Me.cmdSalir.TabIndex = 2457
      Me.cmdSalir.Text = "Salir"
      '
      'PanelSeleccEventos
      '
      Me.PanelSeleccEventos.Controls.Add(Me.sbCerrarPanelEventos)
      Me.PanelSeleccEventos.Controls.Add(Me.sbMostrarPanelEventos)
      Me.PanelSeleccEventos.Controls.Add(Me.SearchControl1)
      Me.PanelSeleccEventos.Location = New System.Drawing.Point(3, 10)
      Me.PanelSeleccEventos.Name = "PanelSeleccEventos"
      Me.PanelSeleccEventos.Size = New System.Drawing.Size(165, 25)
      Me.PanelSeleccEventos.TabIndex = 1764
      '
      'sbCerrarPanelEventos
      '
      Me.sbCerrarPanelEventos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.sbCerrarPanelEventos.Appearance.Options.UseFont = True
      Me.sbCerrarPanelEventos.ImageOptions.SvgImage = CType(resources.GetObject("sbCerrarPanelEventos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      Me.sbCerrarPanelEventos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
      Me.sbCerrarPanelEventos.Location = New System.Drawing.Point(144, 0)
      Me.sbCerrarPanelEventos.Name = "sbCerrarPanelEventos"
      Me.sbCerrarPanelEventos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
      Me.sbCerrarPanelEventos.Size = New System.Drawing.Size(21, 25)
      Me.sbCerrarPanelEventos.TabIndex = 1768
      Me.sbCerrarPanelEventos.Text = "Actualizar"
      Me.sbCerrarPanelEventos.Visible = False
      '
      'sbMostrarPanelEventos
      '
      Me.sbMostrarPanelEventos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.sbMostrarPanelEventos.Appearance.Options.UseFont = True
      Me.sbMostrarPanelEventos.Dock = System.Windows.Forms.DockStyle.Left
      Me.sbMostrarPanelEventos.ImageOptions.SvgImage = CType(resources.GetObject("sbMostrarPanelEventos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      Me.sbMostrarPanelEventos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
      Me.sbMostrarPanelEventos.Location = New System.Drawing.Point(2, 2)
      Me.sbMostrarPanelEventos.Name = "sbMostrarPanelEventos"
      Me.sbMostrarPanelEventos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
      Me.sbMostrarPanelEventos.Size = New System.Drawing.Size(124, 21)
      Me.sbMostrarPanelEventos.TabIndex = 1770
      Me.sbMostrarPanelEventos.Text = "Resumen Eventos"
      '
      'SearchControl1
      '
      Me.SearchControl1.Client = Me.grdEventos
      Me.SearchControl1.Location = New System.Drawing.Point(4, 0)
      Me.SearchControl1.Name = "SearchControl1"
      Me.SearchControl1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SearchControl1.Properties.Appearance.Options.UseFont = True
      Me.SearchControl1.Properties.AutoHeight = False
      Me.SearchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
      Me.SearchControl1.Properties.Client = Me.grdEventos
      Me.SearchControl1.Properties.FindDelay = 100
      Me.SearchControl1.Properties.NullValuePrompt = "Buscar..."
      Me.SearchControl1.Properties.ShowMRUButton = True
      Me.SearchControl1.Size = New System.Drawing.Size(137, 25)
      Me.SearchControl1.TabIndex = 1749
      Me.SearchControl1.Visible = False
      '
      'grdEventos
      '
      Me.grdEventos.Dock = System.Windows.Forms.DockStyle.Fill
      Me.grdEventos.Location = New System.Drawing.Point(2, 2)
      Me.grdEventos.MainView = Me.grdEventosView
      Me.grdEventos.Name = "grdEventos"
      Me.grdEventos.Size = New System.Drawing.Size(175, 754)
      Me.grdEventos.TabIndex = 1748
      Me.grdEventos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdEventosView})
      '
      'grdEventosView
      '
      Me.grdEventosView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TileViewColumn1, Me.TileViewColumn2, Me.TileViewColumn3})
      Me.grdEventosView.GridControl = Me.grdEventos
      Me.grdEventosView.HtmlImages = Me.svgImageCollection
      Me.grdEventosView.Name = "grdEventosView"
      Me.grdEventosView.OptionsDragDrop.AllowDrag = True
      Me.grdEventosView.OptionsFind.FindDelay = 100
      Me.grdEventosView.OptionsHtmlTemplate.ItemAutoHeight = True
      Me.grdEventosView.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.UseFocusBorderColor
      Me.grdEventosView.OptionsTiles.IndentBetweenGroups = 11
      Me.grdEventosView.OptionsTiles.IndentBetweenItems = 0
      Me.grdEventosView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(3)
      Me.grdEventosView.OptionsTiles.ItemSize = New System.Drawing.Size(160, 130)
      Me.grdEventosView.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
      Me.grdEventosView.OptionsTiles.Padding = New System.Windows.Forms.Padding(3)
      Me.grdEventosView.OptionsTiles.RowCount = 0
      Me.grdEventosView.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
      TableColumnDefinition1.Length.Value = 322.0R
      Me.grdEventosView.TileColumns.Add(TableColumnDefinition1)
      Me.grdEventosView.TileHtmlTemplate.Styles = resources.GetString("grdEventosView.TileHtmlTemplate.Styles")
      Me.grdEventosView.TileHtmlTemplate.Tag = "Tile Template"
      Me.grdEventosView.TileHtmlTemplate.Template = resources.GetString("grdEventosView.TileHtmlTemplate.Template")
      Me.grdEventosView.ViewCaption = "EVENTOS"
      '
      'TileViewColumn1
      '
      Me.TileViewColumn1.Caption = "Nombre Evento"
      Me.TileViewColumn1.FieldName = "strNombreCliente"
      Me.TileViewColumn1.Name = "TileViewColumn1"
      Me.TileViewColumn1.Visible = True
      Me.TileViewColumn1.VisibleIndex = 0
      '
      'TileViewColumn2
      '
      Me.TileViewColumn2.Caption = "ID"
      Me.TileViewColumn2.FieldName = "numID"
      Me.TileViewColumn2.Name = "TileViewColumn2"
      Me.TileViewColumn2.Visible = True
      Me.TileViewColumn2.VisibleIndex = 1
      '
      'TileViewColumn3
      '
      Me.TileViewColumn3.Caption = "TileViewColumn3"
      Me.TileViewColumn3.FieldName = "fFechas"
      Me.TileViewColumn3.Name = "TileViewColumn3"
      Me.TileViewColumn3.Visible = True
      Me.TileViewColumn3.VisibleIndex = 2
      '
      'svgImageCollection
      '
      Me.svgImageCollection.Add("Eliminar", "image://svgimages/icon builder/actions_removecircled.svg")
      Me.svgImageCollection.Add("Evento", "image://svgimages/spreadsheet/greenyellowredcolorscale.svg")
      Me.svgImageCollection.Add("Completado", "image://svgimages/business objects/bo_role.svg")
      '
      'PanelBajo
      '
      Me.PanelBajo.Controls.Add(Me.PanelOperarios)
      Me.PanelBajo.Controls.Add(Me.PanelOperEvento)
      Me.PanelBajo.Controls.Add(Me.PanelTrabajos)
      Me.PanelBajo.Dock = System.Windows.Forms.DockStyle.Bottom
      Me.PanelBajo.Location = New System.Drawing.Point(179, 621)
      Me.PanelBajo.Name = "PanelBajo"
      Me.PanelBajo.Size = New System.Drawing.Size(1873, 350)
      Me.PanelBajo.TabIndex = 1761
      Me.PanelBajo.Visible = False
      '
      'PanelOperarios
      '
      Me.PanelOperarios.Controls.Add(Me.TileOperarios)
      Me.PanelOperarios.Controls.Add(Me.PanelControl3)
      Me.PanelOperarios.Dock = System.Windows.Forms.DockStyle.Right
      Me.PanelOperarios.Location = New System.Drawing.Point(1147, 2)
      Me.PanelOperarios.Name = "PanelOperarios"
      Me.PanelOperarios.Size = New System.Drawing.Size(478, 346)
      Me.PanelOperarios.TabIndex = 1751
      '
      'TileOperarios
      '
      Me.TileOperarios.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TileOperarios.Location = New System.Drawing.Point(2, 41)
      Me.TileOperarios.MainView = Me.TileViewOperarios
      Me.TileOperarios.Name = "TileOperarios"
      Me.TileOperarios.Size = New System.Drawing.Size(474, 303)
      Me.TileOperarios.TabIndex = 1748
      Me.TileOperarios.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileViewOperarios})
      '
      'TileViewOperarios
      '
      Me.BehaviorManager1.SetBehaviors(Me.TileViewOperarios, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DDOperarios)})
      Me.TileViewOperarios.GridControl = Me.TileOperarios
      Me.TileViewOperarios.HtmlImages = Me.svgImageCollection
      Me.TileViewOperarios.Name = "TileViewOperarios"
      Me.TileViewOperarios.OptionsFind.FindDelay = 100
      Me.TileViewOperarios.OptionsHtmlTemplate.ItemAutoHeight = True
      Me.TileViewOperarios.OptionsSelection.MultiSelect = True
      Me.TileViewOperarios.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.UseFocusBorderColor
      Me.TileViewOperarios.OptionsTiles.IndentBetweenGroups = 11
      Me.TileViewOperarios.OptionsTiles.IndentBetweenItems = 0
      Me.TileViewOperarios.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(3)
      Me.TileViewOperarios.OptionsTiles.ItemSize = New System.Drawing.Size(450, 130)
      Me.TileViewOperarios.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
      Me.TileViewOperarios.OptionsTiles.Padding = New System.Windows.Forms.Padding(3)
      Me.TileViewOperarios.OptionsTiles.RowCount = 0
      Me.TileViewOperarios.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
      TableColumnDefinition2.Length.Value = 322.0R
      Me.TileViewOperarios.TileColumns.Add(TableColumnDefinition2)
      Me.TileViewOperarios.TileHtmlTemplate.Styles = resources.GetString("TileViewOperarios.TileHtmlTemplate.Styles")
      Me.TileViewOperarios.TileHtmlTemplate.Tag = "Tile Template"
      Me.TileViewOperarios.TileHtmlTemplate.Template = resources.GetString("TileViewOperarios.TileHtmlTemplate.Template")
      Me.TileViewOperarios.ViewCaption = "EVENTOS"
      '
      'PanelControl3
      '
      Me.PanelControl3.Controls.Add(Me.slueTecnicos)
      Me.PanelControl3.Controls.Add(Me.scOperarios)
      Me.PanelControl3.Controls.Add(Me.cboTipo)
      Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
      Me.PanelControl3.Location = New System.Drawing.Point(2, 2)
      Me.PanelControl3.Name = "PanelControl3"
      Me.PanelControl3.Size = New System.Drawing.Size(474, 39)
      Me.PanelControl3.TabIndex = 1757
      '
      'slueTecnicos
      '
      Me.slueTecnicos.EditValue = ""
      Me.slueTecnicos.EnterMoveNextControl = True
      Me.slueTecnicos.Location = New System.Drawing.Point(261, 2)
      Me.slueTecnicos.Name = "slueTecnicos"
      Me.slueTecnicos.Properties.AdvancedModeOptions.Label = "Buscar Operarios por Profesión:"
      Me.slueTecnicos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.slueTecnicos.Properties.Appearance.Options.UseFont = True
      Me.slueTecnicos.Properties.AutoHeight = False
      Me.slueTecnicos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
      Me.slueTecnicos.Properties.NullText = ""
      Me.slueTecnicos.Properties.PopupView = Me.slueViewTecnicos
      Me.slueTecnicos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
      Me.slueTecnicos.Size = New System.Drawing.Size(197, 34)
      Me.slueTecnicos.TabIndex = 1752
      Me.slueTecnicos.Tag = ""
      '
      'slueViewTecnicos
      '
      Me.slueViewTecnicos.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
      Me.slueViewTecnicos.Name = "slueViewTecnicos"
      Me.slueViewTecnicos.OptionsFind.FindDelay = 100
      Me.slueViewTecnicos.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
      Me.slueViewTecnicos.OptionsSelection.EnableAppearanceFocusedCell = False
      Me.slueViewTecnicos.OptionsView.ShowGroupPanel = False
      '
      'scOperarios
      '
      Me.scOperarios.Client = Me.TileOperarios
      Me.scOperarios.EditValue = ""
      Me.scOperarios.Location = New System.Drawing.Point(8, 2)
      Me.scOperarios.Name = "scOperarios"
      Me.scOperarios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.scOperarios.Properties.Appearance.Options.UseFont = True
      Me.scOperarios.Properties.AutoHeight = False
      Me.scOperarios.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
      Me.scOperarios.Properties.Client = Me.TileOperarios
      Me.scOperarios.Properties.FindDelay = 100
      Me.scOperarios.Properties.NullValuePrompt = "Buscar Operarios..."
      Me.scOperarios.Properties.ShowMRUButton = True
      Me.scOperarios.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
      Me.scOperarios.Size = New System.Drawing.Size(158, 34)
      Me.scOperarios.TabIndex = 1750
      '
      'cboTipo
      '
      Me.cboTipo.EditValue = ""
      Me.cboTipo.EnterMoveNextControl = True
      Me.cboTipo.Location = New System.Drawing.Point(173, 2)
      Me.cboTipo.Name = "cboTipo"
      Me.cboTipo.Properties.AdvancedModeOptions.Label = "Tipo:"
      Me.cboTipo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cboTipo.Properties.Appearance.Options.UseFont = True
      Me.cboTipo.Properties.AutoHeight = False
      Me.cboTipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
      Me.cboTipo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
      Me.cboTipo.Size = New System.Drawing.Size(82, 34)
      Me.cboTipo.TabIndex = 1753
      Me.cboTipo.Tag = ""
      '
      'PanelOperEvento
      '
      Me.PanelOperEvento.Controls.Add(Me.gridOperariosHR)
      Me.PanelOperEvento.Controls.Add(Me.PanelControl2)
      Me.PanelOperEvento.Dock = System.Windows.Forms.DockStyle.Left
      Me.PanelOperEvento.Location = New System.Drawing.Point(2, 2)
      Me.PanelOperEvento.Name = "PanelOperEvento"
      Me.PanelOperEvento.Size = New System.Drawing.Size(1155, 346)
      Me.PanelOperEvento.TabIndex = 1753
      '
      'gridOperariosHR
      '
      Me.gridOperariosHR.Dock = System.Windows.Forms.DockStyle.Fill
      Me.gridOperariosHR.Location = New System.Drawing.Point(2, 41)
      Me.gridOperariosHR.MainView = Me.gridOperariosHRView
      Me.gridOperariosHR.Name = "gridOperariosHR"
      Me.gridOperariosHR.Size = New System.Drawing.Size(1151, 303)
      Me.gridOperariosHR.TabIndex = 1737
      Me.gridOperariosHR.UseEmbeddedNavigator = True
      Me.gridOperariosHR.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridOperariosHRView})
      Me.gridOperariosHR.Visible = False
      '
      'gridOperariosHRView
      '
      Me.gridOperariosHRView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gridTecnicosBand})
      Me.BehaviorManager1.SetBehaviors(Me.gridOperariosHRView, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DDOperariosHR)})
      Me.gridOperariosHRView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
      Me.gridOperariosHRView.GridControl = Me.gridOperariosHR
      Me.gridOperariosHRView.Name = "gridOperariosHRView"
      Me.gridOperariosHRView.OptionsEditForm.FormCaptionFormat = "BORRAR"
      Me.gridOperariosHRView.OptionsFind.FindDelay = 100
      Me.gridOperariosHRView.OptionsView.ShowGroupPanel = False
      '
      'gridTecnicosBand
      '
      Me.gridTecnicosBand.Name = "gridTecnicosBand"
      Me.gridTecnicosBand.VisibleIndex = 0
      '
      'PanelControl2
      '
      Me.PanelControl2.Controls.Add(Me.scOperariosHR)
      Me.PanelControl2.Controls.Add(Me.cmdMostrarPanelAltas)
      Me.PanelControl2.Controls.Add(Me.cmdAnularDiaCompletado)
      Me.PanelControl2.Controls.Add(Me.cmdDiaCompletado)
      Me.PanelControl2.Controls.Add(Me.lblInfo)
      Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
      Me.PanelControl2.Location = New System.Drawing.Point(2, 2)
      Me.PanelControl2.Name = "PanelControl2"
      Me.PanelControl2.Size = New System.Drawing.Size(1151, 39)
      Me.PanelControl2.TabIndex = 1756
      '
      'scOperariosHR
      '
      Me.scOperariosHR.Client = Me.gridOperariosHR
      Me.scOperariosHR.EditValue = ""
      Me.scOperariosHR.Location = New System.Drawing.Point(487, 2)
      Me.scOperariosHR.Name = "scOperariosHR"
      Me.scOperariosHR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.scOperariosHR.Properties.Appearance.Options.UseFont = True
      Me.scOperariosHR.Properties.AutoHeight = False
      Me.scOperariosHR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
      Me.scOperariosHR.Properties.Client = Me.gridOperariosHR
      Me.scOperariosHR.Properties.FindDelay = 100
      Me.scOperariosHR.Properties.NullValuePrompt = "Buscar Operarios..."
      Me.scOperariosHR.Properties.ShowMRUButton = True
      Me.scOperariosHR.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
      Me.scOperariosHR.Size = New System.Drawing.Size(176, 34)
      Me.scOperariosHR.TabIndex = 1774
      Me.scOperariosHR.Visible = False
      '
      'cmdMostrarPanelAltas
      '
      Me.cmdMostrarPanelAltas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
      Me.cmdMostrarPanelAltas.ImageOptions.SvgImage = CType(resources.GetObject("cmdMostrarPanelAltas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      Me.cmdMostrarPanelAltas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
      Me.cmdMostrarPanelAltas.Location = New System.Drawing.Point(2, 2)
      Me.cmdMostrarPanelAltas.Name = "cmdMostrarPanelAltas"
      Me.cmdMostrarPanelAltas.Size = New System.Drawing.Size(24, 34)
      Me.cmdMostrarPanelAltas.TabIndex = 1755
      '
      'cmdAnularDiaCompletado
      '
      Me.cmdAnularDiaCompletado.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdAnularDiaCompletado.Appearance.Options.UseFont = True
      Me.cmdAnularDiaCompletado.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnularDiaCompletado.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      Me.cmdAnularDiaCompletado.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
      Me.cmdAnularDiaCompletado.Location = New System.Drawing.Point(1115, 2)
      Me.cmdAnularDiaCompletado.Name = "cmdAnularDiaCompletado"
      Me.cmdAnularDiaCompletado.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
      Me.cmdAnularDiaCompletado.Size = New System.Drawing.Size(22, 34)
      Me.cmdAnularDiaCompletado.TabIndex = 1772
      Me.cmdAnularDiaCompletado.ToolTip = "Anular Día Completado"
      '
      'cmdDiaCompletado
      '
      Me.cmdDiaCompletado.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdDiaCompletado.Appearance.Options.UseFont = True
      Me.cmdDiaCompletado.ImageOptions.SvgImage = CType(resources.GetObject("cmdDiaCompletado.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      Me.cmdDiaCompletado.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
      Me.cmdDiaCompletado.Location = New System.Drawing.Point(1093, 2)
      Me.cmdDiaCompletado.Name = "cmdDiaCompletado"
      Me.cmdDiaCompletado.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
      Me.cmdDiaCompletado.Size = New System.Drawing.Size(22, 34)
      Me.cmdDiaCompletado.TabIndex = 1771
      Me.cmdDiaCompletado.ToolTip = "Día Completado"
      '
      'lblInfo
      '
      Me.lblInfo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblInfo.Appearance.Options.UseFont = True
      Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
      Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Top
      Me.lblInfo.Location = New System.Drawing.Point(2, 2)
      Me.lblInfo.Name = "lblInfo"
      Me.lblInfo.Size = New System.Drawing.Size(1147, 34)
      Me.lblInfo.TabIndex = 1773
      Me.lblInfo.Text = "               EVENTO"
      '
      'PanelTrabajos
      '
      Me.PanelTrabajos.Controls.Add(Me.grdTipoProfesion)
      Me.PanelTrabajos.Controls.Add(Me.PanelControl4)
      Me.PanelTrabajos.Dock = System.Windows.Forms.DockStyle.Right
      Me.PanelTrabajos.Location = New System.Drawing.Point(1625, 2)
      Me.PanelTrabajos.Name = "PanelTrabajos"
      Me.PanelTrabajos.Size = New System.Drawing.Size(246, 346)
      Me.PanelTrabajos.TabIndex = 1754
      '
      'grdTipoProfesion
      '
      Me.grdTipoProfesion.Dock = System.Windows.Forms.DockStyle.Fill
      Me.grdTipoProfesion.Location = New System.Drawing.Point(2, 41)
      Me.grdTipoProfesion.MainView = Me.grdTipoProfesionView
      Me.grdTipoProfesion.Name = "grdTipoProfesion"
      Me.grdTipoProfesion.Size = New System.Drawing.Size(242, 303)
      Me.grdTipoProfesion.TabIndex = 1738
      Me.grdTipoProfesion.UseEmbeddedNavigator = True
      Me.grdTipoProfesion.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdTipoProfesionView})
      Me.grdTipoProfesion.Visible = False
      '
      'grdTipoProfesionView
      '
      Me.grdTipoProfesionView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdTipoProfesionBand})
      Me.grdTipoProfesionView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
      Me.grdTipoProfesionView.GridControl = Me.grdTipoProfesion
      Me.grdTipoProfesionView.Name = "grdTipoProfesionView"
      Me.grdTipoProfesionView.OptionsEditForm.FormCaptionFormat = "BORRAR"
      Me.grdTipoProfesionView.OptionsFind.FindDelay = 100
      Me.grdTipoProfesionView.OptionsView.ShowGroupPanel = False
      '
      'grdTipoProfesionBand
      '
      Me.grdTipoProfesionBand.Name = "grdTipoProfesionBand"
      Me.grdTipoProfesionBand.VisibleIndex = 0
      '
      'PanelControl4
      '
      Me.PanelControl4.Controls.Add(Me.SearchControl2)
      Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
      Me.PanelControl4.Location = New System.Drawing.Point(2, 2)
      Me.PanelControl4.Name = "PanelControl4"
      Me.PanelControl4.Size = New System.Drawing.Size(242, 39)
      Me.PanelControl4.TabIndex = 1758
      '
      'SearchControl2
      '
      Me.SearchControl2.Client = Me.grdTipoProfesion
      Me.SearchControl2.EditValue = ""
      Me.SearchControl2.Location = New System.Drawing.Point(3, 2)
      Me.SearchControl2.Name = "SearchControl2"
      Me.SearchControl2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SearchControl2.Properties.Appearance.Options.UseFont = True
      Me.SearchControl2.Properties.AutoHeight = False
      Me.SearchControl2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
      Me.SearchControl2.Properties.Client = Me.grdTipoProfesion
      Me.SearchControl2.Properties.FindDelay = 100
      Me.SearchControl2.Properties.NullValuePrompt = "Buscar Profesiones..."
      Me.SearchControl2.Properties.ShowMRUButton = True
      Me.SearchControl2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
      Me.SearchControl2.Size = New System.Drawing.Size(236, 34)
      Me.SearchControl2.TabIndex = 1751
      '
      'PanelListadoEventos
      '
      Me.PanelListadoEventos.Controls.Add(Me.grdEventos)
      Me.PanelListadoEventos.Controls.Add(Me.PanelAñadirDia)
      Me.PanelListadoEventos.Controls.Add(Me.LabelControl10)
      Me.PanelListadoEventos.Dock = System.Windows.Forms.DockStyle.Left
      Me.PanelListadoEventos.Location = New System.Drawing.Point(0, 96)
      Me.PanelListadoEventos.Name = "PanelListadoEventos"
      Me.PanelListadoEventos.Size = New System.Drawing.Size(179, 875)
      Me.PanelListadoEventos.TabIndex = 1755
      Me.PanelListadoEventos.Visible = False
      '
      'PanelAñadirDia
      '
      Me.PanelAñadirDia.Controls.Add(Me.cmdAceptarDiaTrabajo)
      Me.PanelAñadirDia.Controls.Add(Me.chkDiaTrabajo)
      Me.PanelAñadirDia.Controls.Add(Me.dtFechaTrabajo)
      Me.PanelAñadirDia.Dock = System.Windows.Forms.DockStyle.Bottom
      Me.PanelAñadirDia.Location = New System.Drawing.Point(2, 756)
      Me.PanelAñadirDia.Name = "PanelAñadirDia"
      Me.PanelAñadirDia.Size = New System.Drawing.Size(175, 117)
      Me.PanelAñadirDia.TabIndex = 1763
      Me.PanelAñadirDia.Visible = False
      '
      'cmdAceptarDiaTrabajo
      '
      Me.cmdAceptarDiaTrabajo.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarDiaTrabajo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      Me.cmdAceptarDiaTrabajo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
      Me.cmdAceptarDiaTrabajo.Location = New System.Drawing.Point(5, 76)
      Me.cmdAceptarDiaTrabajo.Name = "cmdAceptarDiaTrabajo"
      Me.cmdAceptarDiaTrabajo.Size = New System.Drawing.Size(66, 23)
      Me.cmdAceptarDiaTrabajo.TabIndex = 1767
      Me.cmdAceptarDiaTrabajo.Text = "Aceptar"
      Me.cmdAceptarDiaTrabajo.Visible = False
      '
      'chkDiaTrabajo
      '
      Me.chkDiaTrabajo.EnterMoveNextControl = True
      Me.chkDiaTrabajo.Location = New System.Drawing.Point(5, 21)
      Me.chkDiaTrabajo.Name = "chkDiaTrabajo"
      Me.chkDiaTrabajo.Properties.Appearance.Options.UseTextOptions = True
      Me.chkDiaTrabajo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
      Me.chkDiaTrabajo.Properties.AutoWidth = True
      Me.chkDiaTrabajo.Properties.Caption = " Incluír Día Trabajo"
      Me.chkDiaTrabajo.Size = New System.Drawing.Size(121, 20)
      Me.chkDiaTrabajo.TabIndex = 1639
      Me.chkDiaTrabajo.Tag = ""
      Me.chkDiaTrabajo.Visible = False
      '
      'dtFechaTrabajo
      '
      Me.dtFechaTrabajo.EditValue = ""
      Me.dtFechaTrabajo.EnterMoveNextControl = True
      Me.dtFechaTrabajo.Location = New System.Drawing.Point(5, 47)
      Me.dtFechaTrabajo.Name = "dtFechaTrabajo"
      Me.dtFechaTrabajo.Properties.AutoHeight = False
      Me.dtFechaTrabajo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
      Me.dtFechaTrabajo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
      Me.dtFechaTrabajo.Properties.DisplayFormat.FormatString = ""
      Me.dtFechaTrabajo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
      Me.dtFechaTrabajo.Properties.EditFormat.FormatString = ""
      Me.dtFechaTrabajo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
      Me.dtFechaTrabajo.Properties.MaskSettings.Set("mask", "dd/MM/yy")
      Me.dtFechaTrabajo.Properties.UseReadOnlyAppearance = False
      Me.dtFechaTrabajo.Size = New System.Drawing.Size(83, 23)
      Me.dtFechaTrabajo.TabIndex = 1640
      Me.dtFechaTrabajo.Tag = ""
      Me.dtFechaTrabajo.Visible = False
      '
      'LabelControl10
      '
      Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
      Me.LabelControl10.Location = New System.Drawing.Point(167, 2)
      Me.LabelControl10.Name = "LabelControl10"
      Me.LabelControl10.Size = New System.Drawing.Size(10, 871)
      Me.LabelControl10.TabIndex = 1752
      '
      'TileEventos
      '
      Me.TileEventos.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TileEventos.Location = New System.Drawing.Point(179, 96)
      Me.TileEventos.MainView = Me.TileEventosView
      Me.TileEventos.Name = "TileEventos"
      Me.TileEventos.Size = New System.Drawing.Size(1873, 525)
      Me.TileEventos.TabIndex = 3
      Me.TileEventos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileEventosView})
      '
      'TileEventosView
      '
      Me.TileEventosView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNombreCliente, Me.colnumID, Me.colfecDiaEvento, Me.colsTecnicos})
      Me.TileEventosView.ColumnSet.GroupColumn = Me.colfecDiaEvento
      Me.TileEventosView.GridControl = Me.TileEventos
      Me.TileEventosView.HtmlImages = Me.svgImageCollection
      Me.TileEventosView.Name = "TileEventosView"
      Me.TileEventosView.OptionsFind.FindDelay = 100
      Me.TileEventosView.OptionsHtmlTemplate.ItemAutoHeight = True
      Me.TileEventosView.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.UseFocusBorderColor
      Me.TileEventosView.OptionsTiles.IndentBetweenGroups = 7
      Me.TileEventosView.OptionsTiles.IndentBetweenItems = 0
      Me.TileEventosView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
      Me.TileEventosView.OptionsTiles.ItemSize = New System.Drawing.Size(255, 125)
      Me.TileEventosView.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
      Me.TileEventosView.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
      Me.TileEventosView.OptionsTiles.RowCount = 0
      Me.TileEventosView.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
      Me.TileEventosView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colfecDiaEvento, DevExpress.Data.ColumnSortOrder.Ascending)})
      TableColumnDefinition3.Length.Value = 322.0R
      Me.TileEventosView.TileColumns.Add(TableColumnDefinition3)
      Me.TileEventosView.TileHtmlTemplate.Styles = resources.GetString("TileEventosView.TileHtmlTemplate.Styles")
      Me.TileEventosView.TileHtmlTemplate.Tag = "Tile Template"
      Me.TileEventosView.TileHtmlTemplate.Template = resources.GetString("TileEventosView.TileHtmlTemplate.Template")
      Me.TileEventosView.ViewCaption = "EVENTOS"
      '
      'colNombreCliente
      '
      Me.colNombreCliente.Caption = "Nombre Evento"
      Me.colNombreCliente.FieldName = "strNombreCliente"
      Me.colNombreCliente.Name = "colNombreCliente"
      Me.colNombreCliente.Visible = True
      Me.colNombreCliente.VisibleIndex = 0
      '
      'colnumID
      '
      Me.colnumID.Caption = "ID"
      Me.colnumID.FieldName = "numID"
      Me.colnumID.Name = "colnumID"
      Me.colnumID.Visible = True
      Me.colnumID.VisibleIndex = 1
      '
      'colfecDiaEvento
      '
      Me.colfecDiaEvento.Caption = "Fecha Hoja ruta"
      Me.colfecDiaEvento.DisplayFormat.FormatString = "dddd d"
      Me.colfecDiaEvento.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
      Me.colfecDiaEvento.FieldName = "fecDiaEvento"
      Me.colfecDiaEvento.Name = "colfecDiaEvento"
      Me.colfecDiaEvento.Visible = True
      Me.colfecDiaEvento.VisibleIndex = 2
      '
      'colsTecnicos
      '
      Me.colsTecnicos.Caption = "Tecnicos"
      Me.colsTecnicos.FieldName = "sTecnicos"
      Me.colsTecnicos.Name = "colsTecnicos"
      Me.colsTecnicos.Visible = True
      Me.colsTecnicos.VisibleIndex = 3
      '
      'PanelBuscar
      '
      Me.PanelBuscar.Controls.Add(Me.PanelSeleccEventos)
      Me.PanelBuscar.Controls.Add(Me.scBuscarEventos)
      Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
      Me.PanelBuscar.Location = New System.Drawing.Point(0, 59)
      Me.PanelBuscar.Name = "PanelBuscar"
      Me.PanelBuscar.Size = New System.Drawing.Size(2052, 37)
      Me.PanelBuscar.TabIndex = 1762
      '
      'scBuscarEventos
      '
      Me.scBuscarEventos.Client = Me.TileEventos
      Me.scBuscarEventos.Location = New System.Drawing.Point(185, 10)
      Me.scBuscarEventos.Name = "scBuscarEventos"
      Me.scBuscarEventos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.scBuscarEventos.Properties.Appearance.Options.UseFont = True
      Me.scBuscarEventos.Properties.AutoHeight = False
      Me.scBuscarEventos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
      Me.scBuscarEventos.Properties.Client = Me.TileEventos
      Me.scBuscarEventos.Properties.FindDelay = 100
      Me.scBuscarEventos.Properties.NullValuePrompt = "Buscar..."
      Me.scBuscarEventos.Properties.ShowMRUButton = True
      Me.scBuscarEventos.Size = New System.Drawing.Size(246, 25)
      Me.scBuscarEventos.TabIndex = 1751
      Me.scBuscarEventos.Visible = False
      '
      'tvnumCodigo
      '
      Me.tvnumCodigo.Caption = "Codigo"
      Me.tvnumCodigo.FieldName = "numCodigo"
      Me.tvnumCodigo.Name = "tvnumCodigo"
      '
      'tvnumPrecioDia
      '
      Me.tvnumPrecioDia.Caption = "Tarifa día"
      Me.tvnumPrecioDia.FieldName = "numPrecioDia"
      Me.tvnumPrecioDia.Name = "tvnumPrecioDia"
      '
      'tvstrNombre
      '
      Me.tvstrNombre.Caption = "Nombre"
      Me.tvstrNombre.FieldName = "strNombre"
      Me.tvstrNombre.Name = "tvstrNombre"
      '
      'tvstrApellidos
      '
      Me.tvstrApellidos.Caption = "Apellidos"
      Me.tvstrApellidos.FieldName = "strApellidos"
      Me.tvstrApellidos.Name = "tvstrApellidos"
      '
      'tvstrDescripcion
      '
      Me.tvstrDescripcion.Caption = "Profesión"
      Me.tvstrDescripcion.FieldName = "strDescripcion"
      Me.tvstrDescripcion.Name = "tvstrDescripcion"
      '
      'notificationMessageTemplate1
      '
      Me.notificationMessageTemplate1.Name = "notificationMessageTemplate1"
      Me.notificationMessageTemplate1.PreviewType = GetType(DevExpress.XtraEditors.XtraMessageBox)
      Me.notificationMessageTemplate1.Styles = resources.GetString("notificationMessageTemplate1.Styles")
      Me.notificationMessageTemplate1.Tag = "Notification Message"
      Me.notificationMessageTemplate1.Template = resources.GetString("notificationMessageTemplate1.Template")
      '
      'confirmMessageTemplate2
      '
      Me.confirmMessageTemplate2.Name = "confirmMessageTemplate2"
      Me.confirmMessageTemplate2.PreviewType = GetType(DevExpress.XtraEditors.XtraMessageBox)
      Me.confirmMessageTemplate2.Styles = resources.GetString("confirmMessageTemplate2.Styles")
      Me.confirmMessageTemplate2.Tag = "Confirmation Message #2"
      Me.confirmMessageTemplate2.Template = resources.GetString("confirmMessageTemplate2.Template")
      '
      'confirmMessageTemplate1
      '
      Me.confirmMessageTemplate1.Name = "confirmMessageTemplate1"
      Me.confirmMessageTemplate1.PreviewType = GetType(DevExpress.XtraEditors.XtraMessageBox)
      Me.confirmMessageTemplate1.Styles = resources.GetString("confirmMessageTemplate1.Styles")
      Me.confirmMessageTemplate1.Tag = "Confirmation Message #1"
      Me.confirmMessageTemplate1.Template = resources.GetString("confirmMessageTemplate1.Template")
      '
      'htmlMessageTemplateCollection
      '
      Me.htmlMessageTemplateCollection.AddRange(New DevExpress.Utils.Html.HtmlTemplate() {Me.confirmMessageTemplate1, Me.confirmMessageTemplate2, Me.notificationMessageTemplate1})
      '
      'ctlAsignarOperarios
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.Controls.Add(Me.TileEventos)
      Me.Controls.Add(Me.PanelBajo)
      Me.Controls.Add(Me.PanelListadoEventos)
      Me.Controls.Add(Me.PanelBuscar)
      Me.Controls.Add(Me.Panel)
      Me.Name = "ctlAsignarOperarios"
      Me.Size = New System.Drawing.Size(2052, 971)
      CType(Me.Panel, System.ComponentModel.ISupportInitialize).EndInit()
      Me.Panel.ResumeLayout(False)
      CType(Me.lblEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PanelFiltro, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelFiltro.ResumeLayout(False)
      CType(Me.txtInfoFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.slueProyectos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.slueProyectosView, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtProyectoSeleccionado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PanelSeleccEventos, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelSeleccEventos.ResumeLayout(False)
      CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.grdEventos, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.grdEventosView, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PanelBajo, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelBajo.ResumeLayout(False)
      CType(Me.PanelOperarios, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelOperarios.ResumeLayout(False)
      CType(Me.TileOperarios, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TileViewOperarios, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelControl3.ResumeLayout(False)
      CType(Me.slueTecnicos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.slueViewTecnicos, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.scOperarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.cboTipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PanelOperEvento, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelOperEvento.ResumeLayout(False)
      CType(Me.gridOperariosHR, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.gridOperariosHRView, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelControl2.ResumeLayout(False)
      CType(Me.scOperariosHR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PanelTrabajos, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelTrabajos.ResumeLayout(False)
      CType(Me.grdTipoProfesion, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.grdTipoProfesionView, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelControl4.ResumeLayout(False)
      CType(Me.SearchControl2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PanelListadoEventos, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelListadoEventos.ResumeLayout(False)
      CType(Me.PanelAñadirDia, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelAñadirDia.ResumeLayout(False)
      Me.PanelAñadirDia.PerformLayout()
      CType(Me.chkDiaTrabajo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.dtFechaTrabajo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.dtFechaTrabajo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TileEventos, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TileEventosView, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelBuscar.ResumeLayout(False)
      CType(Me.scBuscarEventos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub

End Class
