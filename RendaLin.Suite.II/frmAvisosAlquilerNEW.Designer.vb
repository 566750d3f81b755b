Partial Class frmAvisosAlquilerNEW
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAvisosAlquilerNEW))
        Dim DailyPrintStyle1 As DevExpress.XtraScheduler.Printing.DailyPrintStyle = New DevExpress.XtraScheduler.Printing.DailyPrintStyle()
        Dim WeeklyPrintStyle1 As DevExpress.XtraScheduler.Printing.WeeklyPrintStyle = New DevExpress.XtraScheduler.Printing.WeeklyPrintStyle()
        Dim MonthlyPrintStyle1 As DevExpress.XtraScheduler.Printing.MonthlyPrintStyle = New DevExpress.XtraScheduler.Printing.MonthlyPrintStyle()
        Dim TriFoldPrintStyle1 As DevExpress.XtraScheduler.Printing.TriFoldPrintStyle = New DevExpress.XtraScheduler.Printing.TriFoldPrintStyle()
        Dim CalendarDetailsPrintStyle1 As DevExpress.XtraScheduler.Printing.CalendarDetailsPrintStyle = New DevExpress.XtraScheduler.Printing.CalendarDetailsPrintStyle()
        Dim MemoPrintStyle1 As DevExpress.XtraScheduler.Printing.MemoPrintStyle = New DevExpress.XtraScheduler.Printing.MemoPrintStyle()
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler3 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.bbCalendario = New DevExpress.XtraBars.BarButtonItem()
        Me.bbReiniciar = New DevExpress.XtraBars.BarButtonItem()
        Me.bcUnaColumna = New DevExpress.XtraBars.BarCheckItem()
        Me.bcPanelArti = New DevExpress.XtraBars.BarCheckItem()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grdEventos = New DevExpress.XtraGrid.GridControl()
        Me.grdEventosView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colNumDocumento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colnumID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colFecha = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colEvento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colNombre = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colNotas = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colTexto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colAvisos = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colTecnicos = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colDocProvisional = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colDocModificado = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colAnotaciones = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colAsistencia = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colFaltanLeer = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colTextoLeido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colPresuConfirmados = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSalidasPend = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colRecogidasPend = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colEntregasPend = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colFecDevRecoPend = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colFaltaStock = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colLeidos = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colDevolPend = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colstrTipoEvento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.SvgImageCollection1 = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.ProgressPanel1 = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.grdAuxiliar = New DevExpress.XtraGrid.GridControl()
        Me.grdAuxiliarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand13 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.lblNotas = New DevExpress.XtraEditors.LabelControl()
        Me.memNotas = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.memNotasInfo = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCalendario = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.SearchControl1 = New DevExpress.XtraEditors.SearchControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.hccCargarTodo = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lblInfoCargarTodo = New DevExpress.XtraEditors.LabelControl()
        Me.hccFaltaStock = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lblInfoFaltaStock = New DevExpress.XtraEditors.LabelControl()
        Me.hccFechaDevol = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lblInfoFechaDevol = New DevExpress.XtraEditors.LabelControl()
        Me.hccEntregas = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lblInfoEntregas = New DevExpress.XtraEditors.LabelControl()
        Me.hccRecogidas = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lblInfoRecogidas = New DevExpress.XtraEditors.LabelControl()
        Me.hccDevoluciones = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lblInfoDevoluciones = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.hccOrdenCargaLeidaTotal = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lblInfoOrdenCargaLeidaTotal = New DevExpress.XtraEditors.LabelControl()
        Me.hccOrdenCargaLeidaParcial = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lblInfoOrdenCargaLeidaParcial = New DevExpress.XtraEditors.LabelControl()
        Me.hccOrdenCargaSinLeer = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lblInfoOrdenCargaSinLeer = New DevExpress.XtraEditors.LabelControl()
        Me.hccPresupuestos = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lblInfoPresu = New DevExpress.XtraEditors.LabelControl()
        Me.hccAvisos = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lblInfoAvisos = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.SchedulerControl1 = New DevExpress.XtraScheduler.SchedulerControl()
        Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.NavigationFrame1 = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdAgenda = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSiete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd31 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdGant = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.grdEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEventosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAuxiliarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.memNotasInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.hccCargarTodo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccCargarTodo.SuspendLayout()
        CType(Me.hccFaltaStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccFaltaStock.SuspendLayout()
        CType(Me.hccFechaDevol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccFechaDevol.SuspendLayout()
        CType(Me.hccEntregas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccEntregas.SuspendLayout()
        CType(Me.hccRecogidas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccRecogidas.SuspendLayout()
        CType(Me.hccDevoluciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccDevoluciones.SuspendLayout()
        CType(Me.hccOrdenCargaLeidaTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccOrdenCargaLeidaTotal.SuspendLayout()
        CType(Me.hccOrdenCargaLeidaParcial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccOrdenCargaLeidaParcial.SuspendLayout()
        CType(Me.hccOrdenCargaSinLeer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccOrdenCargaSinLeer.SuspendLayout()
        CType(Me.hccPresupuestos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccPresupuestos.SuspendLayout()
        CType(Me.hccAvisos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccAvisos.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFrame1.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.bbCalendario, Me.bbReiniciar, Me.bcUnaColumna, Me.bcPanelArti})
        Me.BarManager1.MaxItemId = 12
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1938, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 938)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1938, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 938)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1938, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 938)
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Conversaciones"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Ir al Documento"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Incidencias"
        Me.BarButtonItem3.Id = 2
        Me.BarButtonItem3.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Vista Previa"
        Me.BarButtonItem4.Id = 3
        Me.BarButtonItem4.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem4.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Imprimir"
        Me.BarButtonItem5.Id = 5
        Me.BarButtonItem5.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Leer Códigos de Barras"
        Me.BarButtonItem6.Id = 6
        Me.BarButtonItem6.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem6.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem6.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Ver Orden de Carga"
        Me.BarButtonItem7.Id = 7
        Me.BarButtonItem7.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem7.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'bbCalendario
        '
        Me.bbCalendario.Caption = "Mostrar Vista Calendario"
        Me.bbCalendario.Id = 8
        Me.bbCalendario.ImageOptions.SvgImage = CType(resources.GetObject("bbCalendario.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbCalendario.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.bbCalendario.Name = "bbCalendario"
        '
        'bbReiniciar
        '
        Me.bbReiniciar.Caption = "Reiniciar Avisos de Alquiler"
        Me.bbReiniciar.Id = 9
        Me.bbReiniciar.ImageOptions.SvgImage = CType(resources.GetObject("bbReiniciar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbReiniciar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.bbReiniciar.Name = "bbReiniciar"
        '
        'bcUnaColumna
        '
        Me.bcUnaColumna.Caption = "Mostrar Cuadrícula de una Columna por Día"
        Me.bcUnaColumna.Id = 10
        Me.bcUnaColumna.Name = "bcUnaColumna"
        '
        'bcPanelArti
        '
        Me.bcPanelArti.Caption = "Mostrar Panel de Artículos"
        Me.bcPanelArti.Id = 11
        Me.bcPanelArti.Name = "bcPanelArti"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem7)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.SplitContainerControl1.Appearance.Options.UseBackColor = True
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.None
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grdEventos)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.ProgressPanel1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl7)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl4)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl8)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.lblNotas)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.memNotas)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl2)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.LabelControl7)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.memNotasInfo)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl5)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.LabelControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1918, 848)
        Me.SplitContainerControl1.SplitterPosition = 1285
        Me.SplitContainerControl1.TabIndex = 2279
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'grdEventos
        '
        Me.grdEventos.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.RelationName = "Level1"
        Me.grdEventos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdEventos.Location = New System.Drawing.Point(0, 0)
        Me.grdEventos.MainView = Me.grdEventosView
        Me.grdEventos.Name = "grdEventos"
        Me.grdEventos.Size = New System.Drawing.Size(1898, 808)
        Me.grdEventos.TabIndex = 2291
        Me.grdEventos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdEventosView})
        '
        'grdEventosView
        '
        Me.grdEventosView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNumDocumento, Me.colnumID, Me.colFecha, Me.colEvento, Me.colNombre, Me.colNotas, Me.colTexto, Me.colAvisos, Me.colTecnicos, Me.colDocProvisional, Me.colDocModificado, Me.colAnotaciones, Me.colAsistencia, Me.colFaltanLeer, Me.colTextoLeido, Me.colPresuConfirmados, Me.colSalidasPend, Me.colRecogidasPend, Me.colEntregasPend, Me.colFecDevRecoPend, Me.colFaltaStock, Me.colLeidos, Me.colDevolPend, Me.colstrTipoEvento})
        Me.grdEventosView.ColumnSet.GroupColumn = Me.colFecha
        Me.grdEventosView.GridControl = Me.grdEventos
        Me.grdEventosView.HtmlImages = Me.SvgImageCollection1
        Me.grdEventosView.Name = "grdEventosView"
        Me.grdEventosView.OptionsFind.FindDelay = 100
        Me.grdEventosView.OptionsHtmlTemplate.ItemAutoHeight = True
        Me.grdEventosView.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.Fill
        Me.grdEventosView.OptionsTiles.IndentBetweenGroups = 16
        Me.grdEventosView.OptionsTiles.IndentBetweenItems = 0
        Me.grdEventosView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.grdEventosView.OptionsTiles.ItemSize = New System.Drawing.Size(380, 120)
        Me.grdEventosView.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.grdEventosView.OptionsTiles.RowCount = 0
        Me.grdEventosView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colFecha, DevExpress.Data.ColumnSortOrder.Ascending)})
        TableColumnDefinition1.Length.Value = 322.0R
        Me.grdEventosView.TileColumns.Add(TableColumnDefinition1)
        Me.grdEventosView.TileHtmlTemplate.Styles = resources.GetString("grdEventosView.TileHtmlTemplate.Styles")
        Me.grdEventosView.TileHtmlTemplate.Tag = "Tile Template"
        Me.grdEventosView.TileHtmlTemplate.Template = resources.GetString("grdEventosView.TileHtmlTemplate.Template")
        '
        'colNumDocumento
        '
        Me.colNumDocumento.FieldName = "strNumDocumento"
        Me.colNumDocumento.Name = "colNumDocumento"
        Me.colNumDocumento.Visible = True
        Me.colNumDocumento.VisibleIndex = 0
        '
        'colnumID
        '
        Me.colnumID.FieldName = "numID"
        Me.colnumID.Name = "colnumID"
        Me.colnumID.Visible = True
        Me.colnumID.VisibleIndex = 1
        '
        'colFecha
        '
        Me.colFecha.FieldName = "fFecha"
        Me.colFecha.Name = "colFecha"
        Me.colFecha.Visible = True
        Me.colFecha.VisibleIndex = 2
        '
        'colEvento
        '
        Me.colEvento.FieldName = "strEvento"
        Me.colEvento.Name = "colEvento"
        Me.colEvento.Visible = True
        Me.colEvento.VisibleIndex = 3
        '
        'colNombre
        '
        Me.colNombre.FieldName = "strNombre"
        Me.colNombre.Name = "colNombre"
        Me.colNombre.Visible = True
        Me.colNombre.VisibleIndex = 4
        '
        'colNotas
        '
        Me.colNotas.FieldName = "strNotas"
        Me.colNotas.Name = "colNotas"
        Me.colNotas.Visible = True
        Me.colNotas.VisibleIndex = 5
        '
        'colTexto
        '
        Me.colTexto.FieldName = "sTexto"
        Me.colTexto.Name = "colTexto"
        Me.colTexto.Visible = True
        Me.colTexto.VisibleIndex = 6
        '
        'colAvisos
        '
        Me.colAvisos.FieldName = "bAvisos"
        Me.colAvisos.Name = "colAvisos"
        Me.colAvisos.Visible = True
        Me.colAvisos.VisibleIndex = 7
        '
        'colTecnicos
        '
        Me.colTecnicos.FieldName = "sTecnicos"
        Me.colTecnicos.Name = "colTecnicos"
        Me.colTecnicos.Visible = True
        Me.colTecnicos.VisibleIndex = 8
        '
        'colDocProvisional
        '
        Me.colDocProvisional.FieldName = "bDocProvisional"
        Me.colDocProvisional.Name = "colDocProvisional"
        Me.colDocProvisional.Visible = True
        Me.colDocProvisional.VisibleIndex = 9
        '
        'colDocModificado
        '
        Me.colDocModificado.FieldName = "bDocModificado"
        Me.colDocModificado.Name = "colDocModificado"
        Me.colDocModificado.Visible = True
        Me.colDocModificado.VisibleIndex = 10
        '
        'colAnotaciones
        '
        Me.colAnotaciones.FieldName = "bAnotaciones"
        Me.colAnotaciones.Name = "colAnotaciones"
        Me.colAnotaciones.Visible = True
        Me.colAnotaciones.VisibleIndex = 11
        '
        'colAsistencia
        '
        Me.colAsistencia.FieldName = "bAsistencia"
        Me.colAsistencia.Name = "colAsistencia"
        Me.colAsistencia.Visible = True
        Me.colAsistencia.VisibleIndex = 12
        '
        'colFaltanLeer
        '
        Me.colFaltanLeer.FieldName = "bFaltanLeer"
        Me.colFaltanLeer.Name = "colFaltanLeer"
        Me.colFaltanLeer.Visible = True
        Me.colFaltanLeer.VisibleIndex = 13
        '
        'colTextoLeido
        '
        Me.colTextoLeido.FieldName = "sTextoLeido"
        Me.colTextoLeido.Name = "colTextoLeido"
        Me.colTextoLeido.Visible = True
        Me.colTextoLeido.VisibleIndex = 14
        '
        'colPresuConfirmados
        '
        Me.colPresuConfirmados.FieldName = "bPresuConfirmados"
        Me.colPresuConfirmados.Name = "colPresuConfirmados"
        Me.colPresuConfirmados.Visible = True
        Me.colPresuConfirmados.VisibleIndex = 15
        '
        'colSalidasPend
        '
        Me.colSalidasPend.FieldName = "bSalidasPend"
        Me.colSalidasPend.Name = "colSalidasPend"
        Me.colSalidasPend.Visible = True
        Me.colSalidasPend.VisibleIndex = 16
        '
        'colRecogidasPend
        '
        Me.colRecogidasPend.FieldName = "bRecogidasPend"
        Me.colRecogidasPend.Name = "colRecogidasPend"
        Me.colRecogidasPend.Visible = True
        Me.colRecogidasPend.VisibleIndex = 17
        '
        'colEntregasPend
        '
        Me.colEntregasPend.FieldName = "bEntregasPend"
        Me.colEntregasPend.Name = "colEntregasPend"
        Me.colEntregasPend.Visible = True
        Me.colEntregasPend.VisibleIndex = 18
        '
        'colFecDevRecoPend
        '
        Me.colFecDevRecoPend.FieldName = "bFecDevRecoPend"
        Me.colFecDevRecoPend.Name = "colFecDevRecoPend"
        Me.colFecDevRecoPend.Visible = True
        Me.colFecDevRecoPend.VisibleIndex = 19
        '
        'colFaltaStock
        '
        Me.colFaltaStock.FieldName = "bFaltaStock"
        Me.colFaltaStock.Name = "colFaltaStock"
        Me.colFaltaStock.Visible = True
        Me.colFaltaStock.VisibleIndex = 20
        '
        'colLeidos
        '
        Me.colLeidos.FieldName = "bLeidos"
        Me.colLeidos.Name = "colLeidos"
        Me.colLeidos.Visible = True
        Me.colLeidos.VisibleIndex = 21
        '
        'colDevolPend
        '
        Me.colDevolPend.FieldName = "bDevolPend"
        Me.colDevolPend.Name = "colDevolPend"
        Me.colDevolPend.Visible = True
        Me.colDevolPend.VisibleIndex = 22
        '
        'colstrTipoEvento
        '
        Me.colstrTipoEvento.FieldName = "strTipoEvento"
        Me.colstrTipoEvento.Name = "colstrTipoEvento"
        Me.colstrTipoEvento.Visible = True
        Me.colstrTipoEvento.VisibleIndex = 23
        '
        'SvgImageCollection1
        '
        Me.SvgImageCollection1.Add("LineasModif", CType(resources.GetObject("SvgImageCollection1.LineasModif"), DevExpress.Utils.Svg.SvgImage))
        Me.SvgImageCollection1.Add("Asistencia", CType(resources.GetObject("SvgImageCollection1.Asistencia"), DevExpress.Utils.Svg.SvgImage))
        Me.SvgImageCollection1.Add("Conversaciones", CType(resources.GetObject("SvgImageCollection1.Conversaciones"), DevExpress.Utils.Svg.SvgImage))
        Me.SvgImageCollection1.Add("FaltanRef", CType(resources.GetObject("SvgImageCollection1.FaltanRef"), DevExpress.Utils.Svg.SvgImage))
        Me.SvgImageCollection1.Add("FaltaStock", CType(resources.GetObject("SvgImageCollection1.FaltaStock"), DevExpress.Utils.Svg.SvgImage))
        Me.SvgImageCollection1.Add("PedidoProvi", CType(resources.GetObject("SvgImageCollection1.PedidoProvi"), DevExpress.Utils.Svg.SvgImage))
        '
        'ProgressPanel1
        '
        Me.ProgressPanel1.AnimationElementCount = 7
        Me.ProgressPanel1.AnimationSpeed = 10.0!
        Me.ProgressPanel1.AnimationToTextDistance = 20
        Me.ProgressPanel1.Appearance.BackColor = System.Drawing.Color.Red
        Me.ProgressPanel1.Appearance.ForeColor = System.Drawing.Color.White
        Me.ProgressPanel1.Appearance.Options.UseBackColor = True
        Me.ProgressPanel1.Appearance.Options.UseForeColor = True
        Me.ProgressPanel1.BarAnimationElementLength = 60
        Me.ProgressPanel1.BarAnimationElementThickness = 0
        Me.ProgressPanel1.BarAnimationMotionType = DevExpress.Utils.Animation.MotionType.Liner
        Me.ProgressPanel1.Caption = ""
        Me.ProgressPanel1.Description = ""
        Me.ProgressPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressPanel1.FrameCount = 15000
        Me.ProgressPanel1.FrameInterval = 500
        Me.ProgressPanel1.LineAnimationElementHeight = 7
        Me.ProgressPanel1.Location = New System.Drawing.Point(0, 808)
        Me.ProgressPanel1.Name = "ProgressPanel1"
        Me.ProgressPanel1.RingAnimationDiameter = 5
        Me.ProgressPanel1.ShowCaption = False
        Me.ProgressPanel1.ShowDescription = False
        Me.ProgressPanel1.ShowToolTips = False
        Me.ProgressPanel1.Size = New System.Drawing.Size(1898, 20)
        Me.ProgressPanel1.TabIndex = 2292
        Me.ProgressPanel1.Visible = False
        Me.ProgressPanel1.WaitAnimationType = DevExpress.Utils.Animation.WaitingAnimatorType.Bar
        '
        'PanelControl7
        '
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl7.Location = New System.Drawing.Point(1898, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(20, 828)
        Me.PanelControl7.TabIndex = 2290
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(0, 828)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1918, 20)
        Me.LabelControl4.TabIndex = 2293
        '
        'PanelControl8
        '
        Me.PanelControl8.AccessibleName = "CONBORDE"
        Me.PanelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl8.Appearance.Options.UseBackColor = True
        Me.PanelControl8.Controls.Add(Me.grdAuxiliar)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl8.Location = New System.Drawing.Point(0, 27)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(0, 0)
        Me.PanelControl8.TabIndex = 2292
        '
        'grdAuxiliar
        '
        Me.grdAuxiliar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAuxiliar.Location = New System.Drawing.Point(0, 0)
        Me.grdAuxiliar.MainView = Me.grdAuxiliarView
        Me.grdAuxiliar.Name = "grdAuxiliar"
        Me.grdAuxiliar.Size = New System.Drawing.Size(0, 0)
        Me.grdAuxiliar.TabIndex = 1591
        Me.grdAuxiliar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAuxiliarView})
        Me.grdAuxiliar.Visible = False
        '
        'grdAuxiliarView
        '
        Me.grdAuxiliarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand13})
        Me.grdAuxiliarView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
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
        'lblNotas
        '
        Me.lblNotas.Appearance.Options.UseFont = True
        Me.lblNotas.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblNotas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblNotas.Location = New System.Drawing.Point(0, -272)
        Me.lblNotas.Name = "lblNotas"
        Me.lblNotas.Size = New System.Drawing.Size(0, 13)
        Me.lblNotas.TabIndex = 1593
        Me.lblNotas.Tag = ""
        Me.lblNotas.Text = "Notas"
        '
        'memNotas
        '
        Me.memNotas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.memNotas.EditValue = ""
        Me.memNotas.Location = New System.Drawing.Point(0, -259)
        Me.memNotas.Name = "memNotas"
        Me.memNotas.Size = New System.Drawing.Size(0, 152)
        Me.memNotas.TabIndex = 1592
        Me.memNotas.Tag = "memNotas"
        Me.memNotas.ToolTipTitle = "Notas del Documento"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.lblInfo)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(0, 27)
        Me.PanelControl2.TabIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Appearance.Options.UseFont = True
        Me.lblInfo.Appearance.Options.UseTextOptions = True
        Me.lblInfo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Location = New System.Drawing.Point(1, 2)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(0, 23)
        Me.lblInfo.TabIndex = 1357
        Me.lblInfo.Tag = ""
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(0, -107)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(0, 13)
        Me.LabelControl7.TabIndex = 1696
        Me.LabelControl7.Tag = ""
        Me.LabelControl7.Text = "Información"
        '
        'memNotasInfo
        '
        Me.memNotasInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.memNotasInfo.Location = New System.Drawing.Point(0, -94)
        Me.memNotasInfo.Name = "memNotasInfo"
        Me.memNotasInfo.Size = New System.Drawing.Size(0, 81)
        Me.memNotasInfo.TabIndex = 1695
        Me.memNotasInfo.Tag = "strInfo"
        Me.memNotasInfo.ToolTipTitle = "Información"
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl5.Location = New System.Drawing.Point(-20, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(20, -13)
        Me.PanelControl5.TabIndex = 2291
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.Location = New System.Drawing.Point(0, -13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(0, 13)
        Me.LabelControl1.TabIndex = 2292
        Me.LabelControl1.Tag = ""
        '
        'cmdCalendario
        '
        Me.cmdCalendario.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdCalendario.Appearance.Options.UseFont = True
        Me.cmdCalendario.DropDownControl = Me.PopupMenu2
        Me.cmdCalendario.ImageOptions.SvgImage = CType(resources.GetObject("cmdCalendario.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCalendario.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCalendario.Location = New System.Drawing.Point(89, 3)
        Me.cmdCalendario.Name = "cmdCalendario"
        Me.cmdCalendario.Size = New System.Drawing.Size(213, 43)
        Me.cmdCalendario.TabIndex = 2472
        Me.cmdCalendario.Text = "Mostrar Vista Calendario"
        '
        'PopupMenu2
        '
        Me.PopupMenu2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbReiniciar), New DevExpress.XtraBars.LinkPersistInfo(Me.bcUnaColumna), New DevExpress.XtraBars.LinkPersistInfo(Me.bcPanelArti)})
        Me.PopupMenu2.Manager = Me.BarManager1
        Me.PopupMenu2.Name = "PopupMenu2"
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.cmdCalendario)
        Me.PanelControl6.Controls.Add(Me.SearchControl1)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl6.Location = New System.Drawing.Point(1593, 2)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(323, 76)
        Me.PanelControl6.TabIndex = 2289
        '
        'SearchControl1
        '
        Me.SearchControl1.Client = Me.grdEventos
        Me.SearchControl1.EditValue = ""
        Me.SearchControl1.Location = New System.Drawing.Point(89, 48)
        Me.SearchControl1.MenuManager = Me.BarManager1
        Me.SearchControl1.Name = "SearchControl1"
        Me.SearchControl1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchControl1.Properties.Appearance.Options.UseFont = True
        Me.SearchControl1.Properties.AutoHeight = False
        Me.SearchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton()})
        Me.SearchControl1.Properties.Client = Me.grdEventos
        Me.SearchControl1.Size = New System.Drawing.Size(213, 23)
        Me.SearchControl1.TabIndex = 2291
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.PanelControl6)
        Me.PanelControl4.Controls.Add(Me.hccCargarTodo)
        Me.PanelControl4.Controls.Add(Me.hccFaltaStock)
        Me.PanelControl4.Controls.Add(Me.hccFechaDevol)
        Me.PanelControl4.Controls.Add(Me.hccEntregas)
        Me.PanelControl4.Controls.Add(Me.hccRecogidas)
        Me.PanelControl4.Controls.Add(Me.hccDevoluciones)
        Me.PanelControl4.Controls.Add(Me.LabelControl2)
        Me.PanelControl4.Controls.Add(Me.hccOrdenCargaLeidaTotal)
        Me.PanelControl4.Controls.Add(Me.hccOrdenCargaLeidaParcial)
        Me.PanelControl4.Controls.Add(Me.hccOrdenCargaSinLeer)
        Me.PanelControl4.Controls.Add(Me.hccPresupuestos)
        Me.PanelControl4.Controls.Add(Me.hccAvisos)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(20, 10)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1918, 80)
        Me.PanelControl4.TabIndex = 2291
        '
        'hccCargarTodo
        '
        Me.hccCargarTodo.Controls.Add(Me.lblInfoCargarTodo)
        Me.hccCargarTodo.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccCargarTodo.Dock = System.Windows.Forms.DockStyle.Left
        Me.hccCargarTodo.HtmlTemplate.Styles = resources.GetString("hccCargarTodo.HtmlTemplate.Styles")
        Me.hccCargarTodo.HtmlTemplate.Template = resources.GetString("hccCargarTodo.HtmlTemplate.Template")
        Me.hccCargarTodo.Location = New System.Drawing.Point(1552, 2)
        Me.hccCargarTodo.Name = "hccCargarTodo"
        Me.hccCargarTodo.Size = New System.Drawing.Size(155, 76)
        Me.hccCargarTodo.TabIndex = 2307
        Me.hccCargarTodo.TabStop = False
        '
        'lblInfoCargarTodo
        '
        Me.lblInfoCargarTodo.AccessibleName = "NOCAMBIAR"
        Me.lblInfoCargarTodo.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoCargarTodo.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoCargarTodo.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInfoCargarTodo.Appearance.Options.UseBackColor = True
        Me.lblInfoCargarTodo.Appearance.Options.UseFont = True
        Me.lblInfoCargarTodo.Appearance.Options.UseForeColor = True
        Me.lblInfoCargarTodo.Appearance.Options.UseTextOptions = True
        Me.lblInfoCargarTodo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoCargarTodo.Location = New System.Drawing.Point(78, 40)
        Me.lblInfoCargarTodo.Name = "lblInfoCargarTodo"
        Me.lblInfoCargarTodo.Size = New System.Drawing.Size(0, 25)
        Me.lblInfoCargarTodo.TabIndex = 2304
        '
        'hccFaltaStock
        '
        Me.hccFaltaStock.Controls.Add(Me.lblInfoFaltaStock)
        Me.hccFaltaStock.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccFaltaStock.Dock = System.Windows.Forms.DockStyle.Left
        Me.hccFaltaStock.HtmlTemplate.Styles = resources.GetString("hccFaltaStock.HtmlTemplate.Styles")
        Me.hccFaltaStock.HtmlTemplate.Template = resources.GetString("hccFaltaStock.HtmlTemplate.Template")
        Me.hccFaltaStock.Location = New System.Drawing.Point(1397, 2)
        Me.hccFaltaStock.Name = "hccFaltaStock"
        Me.hccFaltaStock.Size = New System.Drawing.Size(155, 76)
        Me.hccFaltaStock.TabIndex = 2306
        Me.hccFaltaStock.TabStop = False
        '
        'lblInfoFaltaStock
        '
        Me.lblInfoFaltaStock.AccessibleName = "NOCAMBIAR"
        Me.lblInfoFaltaStock.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoFaltaStock.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoFaltaStock.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInfoFaltaStock.Appearance.Options.UseBackColor = True
        Me.lblInfoFaltaStock.Appearance.Options.UseFont = True
        Me.lblInfoFaltaStock.Appearance.Options.UseForeColor = True
        Me.lblInfoFaltaStock.Appearance.Options.UseTextOptions = True
        Me.lblInfoFaltaStock.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoFaltaStock.Location = New System.Drawing.Point(78, 40)
        Me.lblInfoFaltaStock.Name = "lblInfoFaltaStock"
        Me.lblInfoFaltaStock.Size = New System.Drawing.Size(0, 25)
        Me.lblInfoFaltaStock.TabIndex = 2304
        '
        'hccFechaDevol
        '
        Me.hccFechaDevol.Controls.Add(Me.lblInfoFechaDevol)
        Me.hccFechaDevol.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccFechaDevol.Dock = System.Windows.Forms.DockStyle.Left
        Me.hccFechaDevol.HtmlTemplate.Styles = resources.GetString("hccFechaDevol.HtmlTemplate.Styles")
        Me.hccFechaDevol.HtmlTemplate.Template = resources.GetString("hccFechaDevol.HtmlTemplate.Template")
        Me.hccFechaDevol.Location = New System.Drawing.Point(1242, 2)
        Me.hccFechaDevol.Name = "hccFechaDevol"
        Me.hccFechaDevol.Size = New System.Drawing.Size(155, 76)
        Me.hccFechaDevol.TabIndex = 2302
        Me.hccFechaDevol.TabStop = False
        Me.hccFechaDevol.Visible = False
        '
        'lblInfoFechaDevol
        '
        Me.lblInfoFechaDevol.AccessibleName = "NOCAMBIAR"
        Me.lblInfoFechaDevol.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoFechaDevol.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoFechaDevol.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInfoFechaDevol.Appearance.Options.UseBackColor = True
        Me.lblInfoFechaDevol.Appearance.Options.UseFont = True
        Me.lblInfoFechaDevol.Appearance.Options.UseForeColor = True
        Me.lblInfoFechaDevol.Appearance.Options.UseTextOptions = True
        Me.lblInfoFechaDevol.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoFechaDevol.Location = New System.Drawing.Point(78, 40)
        Me.lblInfoFechaDevol.Name = "lblInfoFechaDevol"
        Me.lblInfoFechaDevol.Size = New System.Drawing.Size(0, 25)
        Me.lblInfoFechaDevol.TabIndex = 2304
        '
        'hccEntregas
        '
        Me.hccEntregas.Controls.Add(Me.lblInfoEntregas)
        Me.hccEntregas.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccEntregas.Dock = System.Windows.Forms.DockStyle.Left
        Me.hccEntregas.HtmlTemplate.Styles = resources.GetString("hccEntregas.HtmlTemplate.Styles")
        Me.hccEntregas.HtmlTemplate.Template = resources.GetString("hccEntregas.HtmlTemplate.Template")
        Me.hccEntregas.Location = New System.Drawing.Point(1087, 2)
        Me.hccEntregas.Name = "hccEntregas"
        Me.hccEntregas.Size = New System.Drawing.Size(155, 76)
        Me.hccEntregas.TabIndex = 2301
        Me.hccEntregas.TabStop = False
        '
        'lblInfoEntregas
        '
        Me.lblInfoEntregas.AccessibleName = "NOCAMBIAR"
        Me.lblInfoEntregas.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoEntregas.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoEntregas.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInfoEntregas.Appearance.Options.UseBackColor = True
        Me.lblInfoEntregas.Appearance.Options.UseFont = True
        Me.lblInfoEntregas.Appearance.Options.UseForeColor = True
        Me.lblInfoEntregas.Appearance.Options.UseTextOptions = True
        Me.lblInfoEntregas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoEntregas.Location = New System.Drawing.Point(78, 40)
        Me.lblInfoEntregas.Name = "lblInfoEntregas"
        Me.lblInfoEntregas.Size = New System.Drawing.Size(0, 25)
        Me.lblInfoEntregas.TabIndex = 2303
        '
        'hccRecogidas
        '
        Me.hccRecogidas.Controls.Add(Me.lblInfoRecogidas)
        Me.hccRecogidas.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccRecogidas.Dock = System.Windows.Forms.DockStyle.Left
        Me.hccRecogidas.HtmlTemplate.Styles = resources.GetString("hccRecogidas.HtmlTemplate.Styles")
        Me.hccRecogidas.HtmlTemplate.Template = resources.GetString("hccRecogidas.HtmlTemplate.Template")
        Me.hccRecogidas.Location = New System.Drawing.Point(932, 2)
        Me.hccRecogidas.Name = "hccRecogidas"
        Me.hccRecogidas.Size = New System.Drawing.Size(155, 76)
        Me.hccRecogidas.TabIndex = 2300
        Me.hccRecogidas.TabStop = False
        '
        'lblInfoRecogidas
        '
        Me.lblInfoRecogidas.AccessibleName = "NOCAMBIAR"
        Me.lblInfoRecogidas.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoRecogidas.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoRecogidas.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInfoRecogidas.Appearance.Options.UseBackColor = True
        Me.lblInfoRecogidas.Appearance.Options.UseFont = True
        Me.lblInfoRecogidas.Appearance.Options.UseForeColor = True
        Me.lblInfoRecogidas.Appearance.Options.UseTextOptions = True
        Me.lblInfoRecogidas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoRecogidas.Location = New System.Drawing.Point(78, 40)
        Me.lblInfoRecogidas.Name = "lblInfoRecogidas"
        Me.lblInfoRecogidas.Size = New System.Drawing.Size(0, 25)
        Me.lblInfoRecogidas.TabIndex = 2302
        '
        'hccDevoluciones
        '
        Me.hccDevoluciones.Controls.Add(Me.lblInfoDevoluciones)
        Me.hccDevoluciones.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccDevoluciones.Dock = System.Windows.Forms.DockStyle.Left
        Me.hccDevoluciones.HtmlTemplate.Styles = resources.GetString("hccDevoluciones.HtmlTemplate.Styles")
        Me.hccDevoluciones.HtmlTemplate.Template = resources.GetString("hccDevoluciones.HtmlTemplate.Template")
        Me.hccDevoluciones.Location = New System.Drawing.Point(777, 2)
        Me.hccDevoluciones.Name = "hccDevoluciones"
        Me.hccDevoluciones.Size = New System.Drawing.Size(155, 76)
        Me.hccDevoluciones.TabIndex = 2299
        Me.hccDevoluciones.TabStop = False
        '
        'lblInfoDevoluciones
        '
        Me.lblInfoDevoluciones.AccessibleName = "NOCAMBIAR"
        Me.lblInfoDevoluciones.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoDevoluciones.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoDevoluciones.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInfoDevoluciones.Appearance.Options.UseBackColor = True
        Me.lblInfoDevoluciones.Appearance.Options.UseFont = True
        Me.lblInfoDevoluciones.Appearance.Options.UseForeColor = True
        Me.lblInfoDevoluciones.Appearance.Options.UseTextOptions = True
        Me.lblInfoDevoluciones.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoDevoluciones.Location = New System.Drawing.Point(78, 40)
        Me.lblInfoDevoluciones.Name = "lblInfoDevoluciones"
        Me.lblInfoDevoluciones.Size = New System.Drawing.Size(0, 25)
        Me.lblInfoDevoluciones.TabIndex = 2301
        '
        'LabelControl2
        '
        Me.LabelControl2.AccessibleName = "NOCAMBIAR"
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.Location = New System.Drawing.Point(708, 161)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(11, 25)
        Me.LabelControl2.TabIndex = 2298
        Me.LabelControl2.Text = "3"
        '
        'hccOrdenCargaLeidaTotal
        '
        Me.hccOrdenCargaLeidaTotal.Controls.Add(Me.lblInfoOrdenCargaLeidaTotal)
        Me.hccOrdenCargaLeidaTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccOrdenCargaLeidaTotal.Dock = System.Windows.Forms.DockStyle.Left
        Me.hccOrdenCargaLeidaTotal.HtmlTemplate.Styles = resources.GetString("hccOrdenCargaLeidaTotal.HtmlTemplate.Styles")
        Me.hccOrdenCargaLeidaTotal.HtmlTemplate.Template = resources.GetString("hccOrdenCargaLeidaTotal.HtmlTemplate.Template")
        Me.hccOrdenCargaLeidaTotal.Location = New System.Drawing.Point(622, 2)
        Me.hccOrdenCargaLeidaTotal.Name = "hccOrdenCargaLeidaTotal"
        Me.hccOrdenCargaLeidaTotal.Size = New System.Drawing.Size(155, 76)
        Me.hccOrdenCargaLeidaTotal.TabIndex = 2294
        Me.hccOrdenCargaLeidaTotal.TabStop = False
        Me.hccOrdenCargaLeidaTotal.Visible = False
        '
        'lblInfoOrdenCargaLeidaTotal
        '
        Me.lblInfoOrdenCargaLeidaTotal.AccessibleName = "NOCAMBIAR"
        Me.lblInfoOrdenCargaLeidaTotal.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoOrdenCargaLeidaTotal.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoOrdenCargaLeidaTotal.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInfoOrdenCargaLeidaTotal.Appearance.Options.UseBackColor = True
        Me.lblInfoOrdenCargaLeidaTotal.Appearance.Options.UseFont = True
        Me.lblInfoOrdenCargaLeidaTotal.Appearance.Options.UseForeColor = True
        Me.lblInfoOrdenCargaLeidaTotal.Appearance.Options.UseTextOptions = True
        Me.lblInfoOrdenCargaLeidaTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoOrdenCargaLeidaTotal.Location = New System.Drawing.Point(78, 40)
        Me.lblInfoOrdenCargaLeidaTotal.Name = "lblInfoOrdenCargaLeidaTotal"
        Me.lblInfoOrdenCargaLeidaTotal.Size = New System.Drawing.Size(0, 25)
        Me.lblInfoOrdenCargaLeidaTotal.TabIndex = 2299
        '
        'hccOrdenCargaLeidaParcial
        '
        Me.hccOrdenCargaLeidaParcial.Controls.Add(Me.lblInfoOrdenCargaLeidaParcial)
        Me.hccOrdenCargaLeidaParcial.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccOrdenCargaLeidaParcial.Dock = System.Windows.Forms.DockStyle.Left
        Me.hccOrdenCargaLeidaParcial.HtmlTemplate.Styles = resources.GetString("hccOrdenCargaLeidaParcial.HtmlTemplate.Styles")
        Me.hccOrdenCargaLeidaParcial.HtmlTemplate.Template = resources.GetString("hccOrdenCargaLeidaParcial.HtmlTemplate.Template")
        Me.hccOrdenCargaLeidaParcial.Location = New System.Drawing.Point(467, 2)
        Me.hccOrdenCargaLeidaParcial.Name = "hccOrdenCargaLeidaParcial"
        Me.hccOrdenCargaLeidaParcial.Size = New System.Drawing.Size(155, 76)
        Me.hccOrdenCargaLeidaParcial.TabIndex = 2295
        Me.hccOrdenCargaLeidaParcial.TabStop = False
        Me.hccOrdenCargaLeidaParcial.Visible = False
        '
        'lblInfoOrdenCargaLeidaParcial
        '
        Me.lblInfoOrdenCargaLeidaParcial.AccessibleName = "NOCAMBIAR"
        Me.lblInfoOrdenCargaLeidaParcial.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoOrdenCargaLeidaParcial.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoOrdenCargaLeidaParcial.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInfoOrdenCargaLeidaParcial.Appearance.Options.UseBackColor = True
        Me.lblInfoOrdenCargaLeidaParcial.Appearance.Options.UseFont = True
        Me.lblInfoOrdenCargaLeidaParcial.Appearance.Options.UseForeColor = True
        Me.lblInfoOrdenCargaLeidaParcial.Appearance.Options.UseTextOptions = True
        Me.lblInfoOrdenCargaLeidaParcial.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoOrdenCargaLeidaParcial.Location = New System.Drawing.Point(78, 40)
        Me.lblInfoOrdenCargaLeidaParcial.Name = "lblInfoOrdenCargaLeidaParcial"
        Me.lblInfoOrdenCargaLeidaParcial.Size = New System.Drawing.Size(0, 25)
        Me.lblInfoOrdenCargaLeidaParcial.TabIndex = 2300
        '
        'hccOrdenCargaSinLeer
        '
        Me.hccOrdenCargaSinLeer.Controls.Add(Me.lblInfoOrdenCargaSinLeer)
        Me.hccOrdenCargaSinLeer.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccOrdenCargaSinLeer.Dock = System.Windows.Forms.DockStyle.Left
        Me.hccOrdenCargaSinLeer.HtmlTemplate.Styles = resources.GetString("hccOrdenCargaSinLeer.HtmlTemplate.Styles")
        Me.hccOrdenCargaSinLeer.HtmlTemplate.Template = resources.GetString("hccOrdenCargaSinLeer.HtmlTemplate.Template")
        Me.hccOrdenCargaSinLeer.Location = New System.Drawing.Point(312, 2)
        Me.hccOrdenCargaSinLeer.Name = "hccOrdenCargaSinLeer"
        Me.hccOrdenCargaSinLeer.Size = New System.Drawing.Size(155, 76)
        Me.hccOrdenCargaSinLeer.TabIndex = 2296
        Me.hccOrdenCargaSinLeer.TabStop = False
        '
        'lblInfoOrdenCargaSinLeer
        '
        Me.lblInfoOrdenCargaSinLeer.AccessibleName = "NOCAMBIAR"
        Me.lblInfoOrdenCargaSinLeer.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoOrdenCargaSinLeer.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoOrdenCargaSinLeer.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInfoOrdenCargaSinLeer.Appearance.Options.UseBackColor = True
        Me.lblInfoOrdenCargaSinLeer.Appearance.Options.UseFont = True
        Me.lblInfoOrdenCargaSinLeer.Appearance.Options.UseForeColor = True
        Me.lblInfoOrdenCargaSinLeer.Appearance.Options.UseTextOptions = True
        Me.lblInfoOrdenCargaSinLeer.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoOrdenCargaSinLeer.Location = New System.Drawing.Point(78, 40)
        Me.lblInfoOrdenCargaSinLeer.Name = "lblInfoOrdenCargaSinLeer"
        Me.lblInfoOrdenCargaSinLeer.Size = New System.Drawing.Size(0, 25)
        Me.lblInfoOrdenCargaSinLeer.TabIndex = 2298
        '
        'hccPresupuestos
        '
        Me.hccPresupuestos.Controls.Add(Me.lblInfoPresu)
        Me.hccPresupuestos.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccPresupuestos.Dock = System.Windows.Forms.DockStyle.Left
        Me.hccPresupuestos.HtmlTemplate.Styles = resources.GetString("hccPresupuestos.HtmlTemplate.Styles")
        Me.hccPresupuestos.HtmlTemplate.Template = resources.GetString("hccPresupuestos.HtmlTemplate.Template")
        Me.hccPresupuestos.Location = New System.Drawing.Point(157, 2)
        Me.hccPresupuestos.Name = "hccPresupuestos"
        Me.hccPresupuestos.Size = New System.Drawing.Size(155, 76)
        Me.hccPresupuestos.TabIndex = 2292
        '
        'lblInfoPresu
        '
        Me.lblInfoPresu.AccessibleName = "NOCAMBIAR"
        Me.lblInfoPresu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoPresu.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoPresu.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInfoPresu.Appearance.Options.UseBackColor = True
        Me.lblInfoPresu.Appearance.Options.UseFont = True
        Me.lblInfoPresu.Appearance.Options.UseForeColor = True
        Me.lblInfoPresu.Appearance.Options.UseTextOptions = True
        Me.lblInfoPresu.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoPresu.Location = New System.Drawing.Point(78, 40)
        Me.lblInfoPresu.Name = "lblInfoPresu"
        Me.lblInfoPresu.Size = New System.Drawing.Size(0, 25)
        Me.lblInfoPresu.TabIndex = 1695
        '
        'hccAvisos
        '
        Me.hccAvisos.Controls.Add(Me.lblInfoAvisos)
        Me.hccAvisos.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccAvisos.Dock = System.Windows.Forms.DockStyle.Left
        Me.hccAvisos.HtmlTemplate.Styles = resources.GetString("hccAvisos.HtmlTemplate.Styles")
        Me.hccAvisos.HtmlTemplate.Template = resources.GetString("hccAvisos.HtmlTemplate.Template")
        Me.hccAvisos.Location = New System.Drawing.Point(2, 2)
        Me.hccAvisos.Name = "hccAvisos"
        Me.hccAvisos.Size = New System.Drawing.Size(155, 76)
        Me.hccAvisos.TabIndex = 2293
        '
        'lblInfoAvisos
        '
        Me.lblInfoAvisos.AccessibleName = "NOCAMBIAR"
        Me.lblInfoAvisos.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoAvisos.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoAvisos.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInfoAvisos.Appearance.Options.UseBackColor = True
        Me.lblInfoAvisos.Appearance.Options.UseFont = True
        Me.lblInfoAvisos.Appearance.Options.UseForeColor = True
        Me.lblInfoAvisos.Appearance.Options.UseTextOptions = True
        Me.lblInfoAvisos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoAvisos.Location = New System.Drawing.Point(78, 40)
        Me.lblInfoAvisos.Name = "lblInfoAvisos"
        Me.lblInfoAvisos.Size = New System.Drawing.Size(0, 25)
        Me.lblInfoAvisos.TabIndex = 1696
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1938, 10)
        Me.PanelControl3.TabIndex = 2297
        '
        'SchedulerControl1
        '
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Month
        Me.SchedulerControl1.DataStorage = Me.SchedulerStorage1
        Me.SchedulerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SchedulerControl1.Location = New System.Drawing.Point(20, 66)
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
        Me.SchedulerControl1.Size = New System.Drawing.Size(1898, 782)
        Me.SchedulerControl1.Start = New Date(2018, 2, 26, 0, 0, 0, 0)
        Me.SchedulerControl1.TabIndex = 2291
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
        'SchedulerStorage1
        '
        '
        'NavigationFrame1
        '
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage1)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage2)
        Me.NavigationFrame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationFrame1.Location = New System.Drawing.Point(20, 90)
        Me.NavigationFrame1.Name = "NavigationFrame1"
        Me.NavigationFrame1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2})
        Me.NavigationFrame1.SelectedPage = Me.NavigationPage1
        Me.NavigationFrame1.Size = New System.Drawing.Size(1918, 848)
        Me.NavigationFrame1.TabIndex = 2290
        Me.NavigationFrame1.Text = "NavigationFrame1"
        Me.NavigationFrame1.TransitionAnimationProperties.FrameCount = 100
        Me.NavigationFrame1.TransitionAnimationProperties.FrameInterval = 1000
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Controls.Add(Me.SplitContainerControl1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1918, 848)
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Controls.Add(Me.SchedulerControl1)
        Me.NavigationPage2.Controls.Add(Me.PanelControl10)
        Me.NavigationPage2.Controls.Add(Me.PanelControl9)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1918, 848)
        '
        'PanelControl10
        '
        Me.PanelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl10.Controls.Add(Me.cmdAgenda)
        Me.PanelControl10.Controls.Add(Me.cmdSiete)
        Me.PanelControl10.Controls.Add(Me.cmd31)
        Me.PanelControl10.Controls.Add(Me.cmdGant)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl10.Location = New System.Drawing.Point(20, 0)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(1898, 66)
        Me.PanelControl10.TabIndex = 2295
        '
        'cmdAgenda
        '
        Me.cmdAgenda.ImageOptions.Image = CType(resources.GetObject("cmdAgenda.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdAgenda.ImageOptions.SvgImage = CType(resources.GetObject("cmdAgenda.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAgenda.Location = New System.Drawing.Point(55, 15)
        Me.cmdAgenda.Name = "cmdAgenda"
        Me.cmdAgenda.Size = New System.Drawing.Size(145, 40)
        Me.cmdAgenda.TabIndex = 6
        Me.cmdAgenda.Text = "Vista Agenda"
        '
        'cmdSiete
        '
        Me.cmdSiete.ImageOptions.Image = CType(resources.GetObject("cmdSiete.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSiete.ImageOptions.SvgImage = CType(resources.GetObject("cmdSiete.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSiete.Location = New System.Drawing.Point(238, 15)
        Me.cmdSiete.Name = "cmdSiete"
        Me.cmdSiete.Size = New System.Drawing.Size(145, 40)
        Me.cmdSiete.TabIndex = 4
        Me.cmdSiete.Text = "Vista 1 Semana"
        '
        'cmd31
        '
        Me.cmd31.ImageOptions.Image = CType(resources.GetObject("cmd31.ImageOptions.Image"), System.Drawing.Image)
        Me.cmd31.ImageOptions.SvgImage = CType(resources.GetObject("cmd31.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmd31.Location = New System.Drawing.Point(421, 15)
        Me.cmd31.Name = "cmd31"
        Me.cmd31.Size = New System.Drawing.Size(145, 40)
        Me.cmd31.TabIndex = 3
        Me.cmd31.Text = "Vista 1 Mes"
        '
        'cmdGant
        '
        Me.cmdGant.ImageOptions.Image = CType(resources.GetObject("cmdGant.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdGant.ImageOptions.SvgImage = CType(resources.GetObject("cmdGant.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGant.Location = New System.Drawing.Point(604, 15)
        Me.cmdGant.Name = "cmdGant"
        Me.cmdGant.Size = New System.Drawing.Size(145, 40)
        Me.cmdGant.TabIndex = 7
        Me.cmdGant.Text = "Vista Gantt"
        '
        'PanelControl9
        '
        Me.PanelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl9.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(20, 848)
        Me.PanelControl9.TabIndex = 2294
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(0, 10)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(20, 928)
        Me.PanelControl1.TabIndex = 2296
        '
        'frmAvisosAlquilerNEW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1938, 938)
        Me.Controls.Add(Me.NavigationFrame1)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmAvisosAlquilerNEW"
        Me.Text = "Control Material Alquilado"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.grdEventos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEventosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAuxiliarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.memNotasInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.hccCargarTodo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccCargarTodo.ResumeLayout(False)
        Me.hccCargarTodo.PerformLayout()
        CType(Me.hccFaltaStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccFaltaStock.ResumeLayout(False)
        Me.hccFaltaStock.PerformLayout()
        CType(Me.hccFechaDevol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccFechaDevol.ResumeLayout(False)
        Me.hccFechaDevol.PerformLayout()
        CType(Me.hccEntregas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccEntregas.ResumeLayout(False)
        Me.hccEntregas.PerformLayout()
        CType(Me.hccRecogidas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccRecogidas.ResumeLayout(False)
        Me.hccRecogidas.PerformLayout()
        CType(Me.hccDevoluciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccDevoluciones.ResumeLayout(False)
        Me.hccDevoluciones.PerformLayout()
        CType(Me.hccOrdenCargaLeidaTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccOrdenCargaLeidaTotal.ResumeLayout(False)
        Me.hccOrdenCargaLeidaTotal.PerformLayout()
        CType(Me.hccOrdenCargaLeidaParcial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccOrdenCargaLeidaParcial.ResumeLayout(False)
        Me.hccOrdenCargaLeidaParcial.PerformLayout()
        CType(Me.hccOrdenCargaSinLeer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccOrdenCargaSinLeer.ResumeLayout(False)
        Me.hccOrdenCargaSinLeer.PerformLayout()
        CType(Me.hccPresupuestos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccPresupuestos.ResumeLayout(False)
        Me.hccPresupuestos.PerformLayout()
        CType(Me.hccAvisos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccAvisos.ResumeLayout(False)
        Me.hccAvisos.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrame1.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
