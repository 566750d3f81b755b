<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalendarioCRM
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalendarioCRM))
        Dim DailyPrintStyle1 As DevExpress.XtraScheduler.Printing.DailyPrintStyle = New DevExpress.XtraScheduler.Printing.DailyPrintStyle()
        Dim WeeklyPrintStyle1 As DevExpress.XtraScheduler.Printing.WeeklyPrintStyle = New DevExpress.XtraScheduler.Printing.WeeklyPrintStyle()
        Dim MonthlyPrintStyle1 As DevExpress.XtraScheduler.Printing.MonthlyPrintStyle = New DevExpress.XtraScheduler.Printing.MonthlyPrintStyle()
        Dim TriFoldPrintStyle1 As DevExpress.XtraScheduler.Printing.TriFoldPrintStyle = New DevExpress.XtraScheduler.Printing.TriFoldPrintStyle()
        Dim CalendarDetailsPrintStyle1 As DevExpress.XtraScheduler.Printing.CalendarDetailsPrintStyle = New DevExpress.XtraScheduler.Printing.CalendarDetailsPrintStyle()
        Dim MemoPrintStyle1 As DevExpress.XtraScheduler.Printing.MemoPrintStyle = New DevExpress.XtraScheduler.Printing.MemoPrintStyle()
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler3 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.grdTiposEventos = New DevExpress.XtraGrid.GridControl()
        Me.grdTiposEventosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdTiposEventosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.grdEtapas = New DevExpress.XtraGrid.GridControl()
        Me.grdEtapasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdEtapasBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdaño = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdVistaPrevia = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdTiempo = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdGant = New DevExpress.XtraEditors.SimpleButton()
        Me.lblVista = New DevExpress.XtraEditors.LabelControl()
        Me.cmdAgenda = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdUno = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSiete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd31 = New DevExpress.XtraEditors.SimpleButton()
        Me.DateNavigator1 = New DevExpress.XtraScheduler.DateNavigator()
        Me.SchedulerControl1 = New DevExpress.XtraScheduler.SchedulerControl()
        Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.slueUsuario = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.grdTiposEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTiposEventosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.grdEtapas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEtapasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateNavigator1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Controls.Add(Me.PanelControl4)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.DateNavigator1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(20, 25)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(230, 830)
        Me.PanelControl1.TabIndex = 1
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.Controls.Add(Me.grdTiposEventos)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(2, 701)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(226, 127)
        Me.PanelControl3.TabIndex = 5
        '
        'grdTiposEventos
        '
        Me.grdTiposEventos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTiposEventos.Location = New System.Drawing.Point(2, 27)
        Me.grdTiposEventos.MainView = Me.grdTiposEventosView
        Me.grdTiposEventos.Name = "grdTiposEventos"
        Me.grdTiposEventos.Size = New System.Drawing.Size(222, 98)
        Me.grdTiposEventos.TabIndex = 5
        Me.grdTiposEventos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdTiposEventosView})
        '
        'grdTiposEventosView
        '
        Me.grdTiposEventosView.Appearance.FixedLine.BackColor = System.Drawing.Color.White
        Me.grdTiposEventosView.Appearance.FixedLine.Options.UseBackColor = True
        Me.grdTiposEventosView.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.grdTiposEventosView.Appearance.Row.BorderColor = System.Drawing.Color.White
        Me.grdTiposEventosView.Appearance.Row.Options.UseBackColor = True
        Me.grdTiposEventosView.Appearance.Row.Options.UseBorderColor = True
        Me.grdTiposEventosView.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.grdTiposEventosView.Appearance.RowSeparator.BorderColor = System.Drawing.Color.White
        Me.grdTiposEventosView.Appearance.RowSeparator.Options.UseBackColor = True
        Me.grdTiposEventosView.Appearance.RowSeparator.Options.UseBorderColor = True
        Me.grdTiposEventosView.Appearance.VertLine.BackColor = System.Drawing.Color.White
        Me.grdTiposEventosView.Appearance.VertLine.BorderColor = System.Drawing.Color.White
        Me.grdTiposEventosView.Appearance.VertLine.Options.UseBackColor = True
        Me.grdTiposEventosView.Appearance.VertLine.Options.UseBorderColor = True
        Me.grdTiposEventosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdTiposEventosBand})
        Me.grdTiposEventosView.GridControl = Me.grdTiposEventos
        Me.grdTiposEventosView.Name = "grdTiposEventosView"
        Me.grdTiposEventosView.OptionsSelection.MultiSelect = True
        Me.grdTiposEventosView.OptionsView.ColumnAutoWidth = False
        Me.grdTiposEventosView.OptionsView.ShowBands = False
        Me.grdTiposEventosView.OptionsView.ShowColumnHeaders = False
        Me.grdTiposEventosView.OptionsView.ShowDetailButtons = False
        Me.grdTiposEventosView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grdTiposEventosView.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.grdTiposEventosView.OptionsView.ShowGroupPanel = False
        Me.grdTiposEventosView.OptionsView.ShowIndicator = False
        Me.grdTiposEventosView.OptionsView.ShowPreviewRowLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdTiposEventosView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdTiposEventosView.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.None
        '
        'grdTiposEventosBand
        '
        Me.grdTiposEventosBand.Caption = "GridBand1"
        Me.grdTiposEventosBand.Name = "grdTiposEventosBand"
        Me.grdTiposEventosBand.VisibleIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(222, 25)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "   Tipos de Eventos"
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.Controls.Add(Me.grdEtapas)
        Me.PanelControl4.Controls.Add(Me.LabelControl1)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(2, 376)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(226, 325)
        Me.PanelControl4.TabIndex = 6
        '
        'grdEtapas
        '
        Me.grdEtapas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEtapas.Location = New System.Drawing.Point(2, 27)
        Me.grdEtapas.MainView = Me.grdEtapasView
        Me.grdEtapas.Name = "grdEtapas"
        Me.grdEtapas.Size = New System.Drawing.Size(222, 296)
        Me.grdEtapas.TabIndex = 4
        Me.grdEtapas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdEtapasView})
        '
        'grdEtapasView
        '
        Me.grdEtapasView.Appearance.FixedLine.BackColor = System.Drawing.Color.White
        Me.grdEtapasView.Appearance.FixedLine.Options.UseBackColor = True
        Me.grdEtapasView.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.grdEtapasView.Appearance.Row.BorderColor = System.Drawing.Color.White
        Me.grdEtapasView.Appearance.Row.Options.UseBackColor = True
        Me.grdEtapasView.Appearance.Row.Options.UseBorderColor = True
        Me.grdEtapasView.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.grdEtapasView.Appearance.RowSeparator.BorderColor = System.Drawing.Color.White
        Me.grdEtapasView.Appearance.RowSeparator.Options.UseBackColor = True
        Me.grdEtapasView.Appearance.RowSeparator.Options.UseBorderColor = True
        Me.grdEtapasView.Appearance.VertLine.BackColor = System.Drawing.Color.White
        Me.grdEtapasView.Appearance.VertLine.BorderColor = System.Drawing.Color.White
        Me.grdEtapasView.Appearance.VertLine.Options.UseBackColor = True
        Me.grdEtapasView.Appearance.VertLine.Options.UseBorderColor = True
        Me.grdEtapasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdEtapasBand})
        Me.grdEtapasView.GridControl = Me.grdEtapas
        Me.grdEtapasView.Name = "grdEtapasView"
        Me.grdEtapasView.OptionsSelection.MultiSelect = True
        Me.grdEtapasView.OptionsView.ColumnAutoWidth = False
        Me.grdEtapasView.OptionsView.ShowBands = False
        Me.grdEtapasView.OptionsView.ShowColumnHeaders = False
        Me.grdEtapasView.OptionsView.ShowDetailButtons = False
        Me.grdEtapasView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grdEtapasView.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.grdEtapasView.OptionsView.ShowGroupPanel = False
        Me.grdEtapasView.OptionsView.ShowIndicator = False
        Me.grdEtapasView.OptionsView.ShowPreviewRowLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdEtapasView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdEtapasView.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.None
        '
        'grdEtapasBand
        '
        Me.grdEtapasBand.Caption = "GridBand1"
        Me.grdEtapasBand.Name = "grdEtapasBand"
        Me.grdEtapasBand.VisibleIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(222, 25)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "   Etapas"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.cmdaño)
        Me.PanelControl2.Controls.Add(Me.cmdVistaPrevia)
        Me.PanelControl2.Controls.Add(Me.cmdTiempo)
        Me.PanelControl2.Controls.Add(Me.cmdGant)
        Me.PanelControl2.Controls.Add(Me.lblVista)
        Me.PanelControl2.Controls.Add(Me.cmdAgenda)
        Me.PanelControl2.Controls.Add(Me.cmdUno)
        Me.PanelControl2.Controls.Add(Me.cmdSiete)
        Me.PanelControl2.Controls.Add(Me.cmd31)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 248)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(226, 128)
        Me.PanelControl2.TabIndex = 3
        '
        'cmdaño
        '
        Me.cmdaño.ImageOptions.SvgImage = CType(resources.GetObject("cmdaño.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdaño.Location = New System.Drawing.Point(100, 73)
        Me.cmdaño.Name = "cmdaño"
        Me.cmdaño.Size = New System.Drawing.Size(38, 40)
        Me.cmdaño.TabIndex = 10
        Me.cmdaño.ToolTip = "Vista Anual"
        '
        'cmdVistaPrevia
        '
        Me.cmdVistaPrevia.ImageOptions.Image = CType(resources.GetObject("cmdVistaPrevia.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdVistaPrevia.ImageOptions.SvgImage = CType(resources.GetObject("cmdVistaPrevia.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdVistaPrevia.Location = New System.Drawing.Point(144, 73)
        Me.cmdVistaPrevia.Name = "cmdVistaPrevia"
        Me.cmdVistaPrevia.Size = New System.Drawing.Size(38, 40)
        Me.cmdVistaPrevia.TabIndex = 9
        '
        'cmdTiempo
        '
        Me.cmdTiempo.ImageOptions.Image = CType(resources.GetObject("cmdTiempo.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdTiempo.ImageOptions.SvgImage = CType(resources.GetObject("cmdTiempo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdTiempo.Location = New System.Drawing.Point(56, 73)
        Me.cmdTiempo.Name = "cmdTiempo"
        Me.cmdTiempo.Size = New System.Drawing.Size(38, 40)
        Me.cmdTiempo.TabIndex = 8
        Me.cmdTiempo.ToolTip = "Vista Linea del Tiempo"
        '
        'cmdGant
        '
        Me.cmdGant.ImageOptions.Image = CType(resources.GetObject("cmdGant.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdGant.ImageOptions.SvgImage = CType(resources.GetObject("cmdGant.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGant.Location = New System.Drawing.Point(12, 73)
        Me.cmdGant.Name = "cmdGant"
        Me.cmdGant.Size = New System.Drawing.Size(38, 40)
        Me.cmdGant.TabIndex = 7
        Me.cmdGant.ToolTip = "Vista Gant"
        '
        'lblVista
        '
        Me.lblVista.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblVista.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblVista.Location = New System.Drawing.Point(2, 2)
        Me.lblVista.Name = "lblVista"
        Me.lblVista.Size = New System.Drawing.Size(222, 21)
        Me.lblVista.TabIndex = 3
        Me.lblVista.Text = "   Vista Mensual"
        '
        'cmdAgenda
        '
        Me.cmdAgenda.ImageOptions.Image = CType(resources.GetObject("cmdAgenda.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdAgenda.ImageOptions.SvgImage = CType(resources.GetObject("cmdAgenda.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAgenda.Location = New System.Drawing.Point(12, 27)
        Me.cmdAgenda.Name = "cmdAgenda"
        Me.cmdAgenda.Size = New System.Drawing.Size(38, 40)
        Me.cmdAgenda.TabIndex = 6
        Me.cmdAgenda.ToolTip = "Vista Agenda"
        '
        'cmdUno
        '
        Me.cmdUno.ImageOptions.Image = CType(resources.GetObject("cmdUno.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdUno.ImageOptions.SvgImage = CType(resources.GetObject("cmdUno.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdUno.Location = New System.Drawing.Point(56, 27)
        Me.cmdUno.Name = "cmdUno"
        Me.cmdUno.Size = New System.Drawing.Size(38, 40)
        Me.cmdUno.TabIndex = 5
        Me.cmdUno.ToolTip = "Vista Diaria"
        '
        'cmdSiete
        '
        Me.cmdSiete.ImageOptions.Image = CType(resources.GetObject("cmdSiete.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSiete.ImageOptions.SvgImage = CType(resources.GetObject("cmdSiete.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSiete.Location = New System.Drawing.Point(100, 27)
        Me.cmdSiete.Name = "cmdSiete"
        Me.cmdSiete.Size = New System.Drawing.Size(38, 40)
        Me.cmdSiete.TabIndex = 4
        Me.cmdSiete.ToolTip = "Vista Semanal"
        '
        'cmd31
        '
        Me.cmd31.ImageOptions.Image = CType(resources.GetObject("cmd31.ImageOptions.Image"), System.Drawing.Image)
        Me.cmd31.ImageOptions.SvgImage = CType(resources.GetObject("cmd31.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmd31.Location = New System.Drawing.Point(144, 27)
        Me.cmd31.Name = "cmd31"
        Me.cmd31.Size = New System.Drawing.Size(38, 40)
        Me.cmd31.TabIndex = 3
        Me.cmd31.ToolTip = "Vista Mensual"
        '
        'DateNavigator1
        '
        Me.DateNavigator1.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.DateNavigator1.Appearance.Options.UseBorderColor = True
        Me.DateNavigator1.CalendarAppearance.DayCellSpecial.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.DateNavigator1.CalendarAppearance.DayCellSpecial.Options.UseFont = True
        Me.DateNavigator1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateNavigator1.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateNavigator1.DateTime = New Date(2018, 2, 26, 0, 0, 0, 0)
        Me.DateNavigator1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DateNavigator1.EditValue = New Date(2018, 2, 26, 0, 0, 0, 0)
        Me.DateNavigator1.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.DateNavigator1.Location = New System.Drawing.Point(2, 2)
        Me.DateNavigator1.Name = "DateNavigator1"
        Me.DateNavigator1.SchedulerControl = Me.SchedulerControl1
        Me.DateNavigator1.ShowMonthHeaders = False
        Me.DateNavigator1.ShowWeekNumbers = False
        Me.DateNavigator1.Size = New System.Drawing.Size(226, 246)
        Me.DateNavigator1.TabIndex = 0
        '
        'SchedulerControl1
        '
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Month
        Me.SchedulerControl1.BackColor = System.Drawing.Color.White
        Me.SchedulerControl1.DataStorage = Me.SchedulerStorage1
        Me.SchedulerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SchedulerControl1.Location = New System.Drawing.Point(270, 25)
        Me.SchedulerControl1.Name = "SchedulerControl1"
        Me.SchedulerControl1.OptionsPrint.PrintStyle = DevExpress.XtraScheduler.Printing.SchedulerPrintStyleKind.Weekly
        Me.SchedulerControl1.OptionsView.FirstDayOfWeek = DevExpress.XtraScheduler.FirstDayOfWeek.Monday
        Me.SchedulerControl1.OptionsView.NavigationButtons.NextCaption = "Próximo Evento"
        Me.SchedulerControl1.OptionsView.NavigationButtons.PrevCaption = "Evento Anterior"
        MonthlyPrintStyle1.ResourceOptions.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.[Date]
        Me.SchedulerControl1.PrintStyles.Add(DailyPrintStyle1)
        Me.SchedulerControl1.PrintStyles.Add(WeeklyPrintStyle1)
        Me.SchedulerControl1.PrintStyles.Add(MonthlyPrintStyle1)
        Me.SchedulerControl1.PrintStyles.Add(TriFoldPrintStyle1)
        Me.SchedulerControl1.PrintStyles.Add(CalendarDetailsPrintStyle1)
        Me.SchedulerControl1.PrintStyles.Add(MemoPrintStyle1)
        Me.SchedulerControl1.ResourceNavigator.Buttons.Remove.Visible = False
        Me.SchedulerControl1.Size = New System.Drawing.Size(1605, 830)
        Me.SchedulerControl1.Start = New Date(2018, 2, 26, 0, 0, 0, 0)
        Me.SchedulerControl1.TabIndex = 2
        Me.SchedulerControl1.Text = "SchedulerControl1"
        Me.SchedulerControl1.Views.DayView.TimeRulers.Add(TimeRuler1)
        Me.SchedulerControl1.Views.FullWeekView.Enabled = True
        Me.SchedulerControl1.Views.FullWeekView.TimeRulers.Add(TimeRuler2)
        Me.SchedulerControl1.Views.MonthView.AppointmentDisplayOptions.AppointmentAutoHeight = True
        Me.SchedulerControl1.Views.MonthView.AppointmentDisplayOptions.StretchAppointments = True
        Me.SchedulerControl1.Views.TimelineView.AppointmentDisplayOptions.AppointmentAutoHeight = True
        Me.SchedulerControl1.Views.WorkWeekView.TimeRulers.Add(TimeRuler3)
        Me.SchedulerControl1.Views.YearView.UseOptimizedScrolling = False
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 25)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 830)
        Me.LabelControl5.TabIndex = 1742
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl3.Location = New System.Drawing.Point(250, 25)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(20, 830)
        Me.LabelControl3.TabIndex = 1743
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl4.Location = New System.Drawing.Point(1875, 25)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(20, 830)
        Me.LabelControl4.TabIndex = 1744
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl6.Location = New System.Drawing.Point(0, 855)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(1895, 20)
        Me.LabelControl6.TabIndex = 1745
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(1895, 25)
        Me.LabelControl7.TabIndex = 1746
        '
        'slueUsuario
        '
        Me.slueUsuario.EditValue = " "
        Me.slueUsuario.Location = New System.Drawing.Point(1760, 1)
        Me.slueUsuario.Name = "slueUsuario"
        Me.slueUsuario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueUsuario.Properties.Appearance.Options.UseFont = True
        Me.slueUsuario.Properties.AutoHeight = False
        Me.slueUsuario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueUsuario.Properties.NullText = ""
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Size = New System.Drawing.Size(135, 23)
        Me.slueUsuario.TabIndex = 1747
        '
        'slueUsuarioView
        '
        Me.slueUsuarioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueUsuarioView.Name = "slueUsuarioView"
        Me.slueUsuarioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueUsuarioView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl8
        '
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(1581, 2)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(173, 21)
        Me.LabelControl8.TabIndex = 1748
        Me.LabelControl8.Text = "Comercial / Usuario Encargado:"
        '
        'frmCalendarioCRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1895, 875)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.slueUsuario)
        Me.Controls.Add(Me.SchedulerControl1)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl6)
        Me.Name = "frmCalendarioCRM"
        Me.Text = "Calendario Eventos C.R.M."
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.grdTiposEventos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTiposEventosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.grdEtapas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEtapasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.DateNavigator1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DateNavigator1 As DevExpress.XtraScheduler.DateNavigator
    Friend WithEvents SchedulerControl1 As DevExpress.XtraScheduler.SchedulerControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblVista As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAgenda As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdUno As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSiete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmd31 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdEtapas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdEtapasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdEtapasBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdGant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdTiempo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdVistaPrevia As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdTiposEventos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdTiposEventosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdTiposEventosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdaño As DevExpress.XtraEditors.SimpleButton
    Public WithEvents slueUsuario As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
End Class
