<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectorEventos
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
        Dim TableColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectorEventos))
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.svgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.scBuscarEventos = New DevExpress.XtraEditors.SearchControl()
        Me.TileEventos = New DevExpress.XtraGrid.GridControl()
        Me.TileEventosView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colNombreCliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colnumID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecDiaEvento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colsTecnicos = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.htmlMessageTemplateCollection = New DevExpress.Utils.Html.HtmlTemplateCollection()
        Me.confirmMessageTemplate1 = New DevExpress.Utils.Html.HtmlTemplate()
        Me.confirmMessageTemplate2 = New DevExpress.Utils.Html.HtmlTemplate()
        Me.notificationMessageTemplate1 = New DevExpress.Utils.Html.HtmlTemplate()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.DDOperarios = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        Me.DDOperariosHR = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        Me.tvstrApellidos = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvstrNombre = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvnumPrecioDia = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvnumCodigo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvstrDescripcion = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.btnFiltrar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSemanaAnterior = New DevExpress.XtraEditors.SimpleButton()
        Me.txtInfoFecha = New DevExpress.XtraEditors.TextEdit()
        Me.cmdSemanaSiguiente = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel = New DevExpress.XtraEditors.PanelControl()
        Me.lblColorEtapa = New DevExpress.XtraEditors.LabelControl()
        Me.slueGrupos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueGruposView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ProgressPanel1 = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.cmdVistaRejilla = New DevExpress.XtraEditors.SimpleButton()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.grdGrupos = New DevExpress.XtraGrid.GridControl()
        Me.grdGruposView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdGruposBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.nbTodos = New DevExpress.XtraEditors.SimpleButton()
        Me.NavigationFrame1 = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlCheckList1 = New ctlCheckList()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scBuscarEventos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileEventosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel.SuspendLayout()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdGruposView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFrame1.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'svgImageCollection
        '
        Me.svgImageCollection.Add("Eliminar", "image://svgimages/icon builder/actions_removecircled.svg")
        Me.svgImageCollection.Add("Evento", "image://svgimages/spreadsheet/greenyellowredcolorscale.svg")
        Me.svgImageCollection.Add("Completado", "image://svgimages/business objects/bo_role.svg")
        '
        'scBuscarEventos
        '
        Me.scBuscarEventos.Client = Me.TileEventos
        Me.scBuscarEventos.Location = New System.Drawing.Point(41, 17)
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
        'TileEventos
        '
        Me.TileEventos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TileEventos.Location = New System.Drawing.Point(0, 0)
        Me.TileEventos.MainView = Me.TileEventosView
        Me.TileEventos.Name = "TileEventos"
        Me.TileEventos.Size = New System.Drawing.Size(1914, 828)
        Me.TileEventos.TabIndex = 1768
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
        Me.TileEventosView.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.UseTemplate
        Me.TileEventosView.OptionsTiles.IndentBetweenGroups = 8
        Me.TileEventosView.OptionsTiles.IndentBetweenItems = 0
        Me.TileEventosView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.TileEventosView.OptionsTiles.ItemSize = New System.Drawing.Size(260, 125)
        Me.TileEventosView.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.TileEventosView.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.TileEventosView.OptionsTiles.RowCount = 0
        Me.TileEventosView.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        Me.TileEventosView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colfecDiaEvento, DevExpress.Data.ColumnSortOrder.Ascending)})
        TableColumnDefinition5.Length.Value = 322.0R
        Me.TileEventosView.TileColumns.Add(TableColumnDefinition5)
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
        'htmlMessageTemplateCollection
        '
        Me.htmlMessageTemplateCollection.AddRange(New DevExpress.Utils.Html.HtmlTemplate() {Me.confirmMessageTemplate1, Me.confirmMessageTemplate2, Me.notificationMessageTemplate1})
        '
        'confirmMessageTemplate1
        '
        Me.confirmMessageTemplate1.Name = "confirmMessageTemplate1"
        Me.confirmMessageTemplate1.PreviewType = GetType(DevExpress.XtraEditors.XtraMessageBox)
        Me.confirmMessageTemplate1.Styles = resources.GetString("confirmMessageTemplate1.Styles")
        Me.confirmMessageTemplate1.Tag = "Confirmation Message #1"
        Me.confirmMessageTemplate1.Template = resources.GetString("confirmMessageTemplate1.Template")
        '
        'confirmMessageTemplate2
        '
        Me.confirmMessageTemplate2.Name = "confirmMessageTemplate2"
        Me.confirmMessageTemplate2.PreviewType = GetType(DevExpress.XtraEditors.XtraMessageBox)
        Me.confirmMessageTemplate2.Styles = resources.GetString("confirmMessageTemplate2.Styles")
        Me.confirmMessageTemplate2.Tag = "Confirmation Message #2"
        Me.confirmMessageTemplate2.Template = resources.GetString("confirmMessageTemplate2.Template")
        '
        'notificationMessageTemplate1
        '
        Me.notificationMessageTemplate1.Name = "notificationMessageTemplate1"
        Me.notificationMessageTemplate1.PreviewType = GetType(DevExpress.XtraEditors.XtraMessageBox)
        Me.notificationMessageTemplate1.Styles = resources.GetString("notificationMessageTemplate1.Styles")
        Me.notificationMessageTemplate1.Tag = "Notification Message"
        Me.notificationMessageTemplate1.Template = resources.GetString("notificationMessageTemplate1.Template")
        '
        'tvstrApellidos
        '
        Me.tvstrApellidos.Caption = "Apellidos"
        Me.tvstrApellidos.FieldName = "strApellidos"
        Me.tvstrApellidos.Name = "tvstrApellidos"
        '
        'tvstrNombre
        '
        Me.tvstrNombre.Caption = "Nombre"
        Me.tvstrNombre.FieldName = "strNombre"
        Me.tvstrNombre.Name = "tvstrNombre"
        '
        'tvnumPrecioDia
        '
        Me.tvnumPrecioDia.Caption = "Tarifa día"
        Me.tvnumPrecioDia.FieldName = "numPrecioDia"
        Me.tvnumPrecioDia.Name = "tvnumPrecioDia"
        '
        'tvnumCodigo
        '
        Me.tvnumCodigo.Caption = "Codigo"
        Me.tvnumCodigo.FieldName = "numCodigo"
        Me.tvnumCodigo.Name = "tvnumCodigo"
        '
        'tvstrDescripcion
        '
        Me.tvstrDescripcion.Caption = "Profesión"
        Me.tvstrDescripcion.FieldName = "strDescripcion"
        Me.tvstrDescripcion.Name = "tvstrDescripcion"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnFiltrar.Appearance.Options.UseFont = True
        Me.btnFiltrar.ImageOptions.SvgImage = CType(resources.GetObject("btnFiltrar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFiltrar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnFiltrar.Location = New System.Drawing.Point(1150, 5)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFiltrar.Size = New System.Drawing.Size(94, 37)
        Me.btnFiltrar.TabIndex = 1744
        Me.btnFiltrar.Text = "Actualizar"
        '
        'cmdSemanaAnterior
        '
        Me.cmdSemanaAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdSemanaAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSemanaAnterior.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSemanaAnterior.Location = New System.Drawing.Point(1614, 4)
        Me.cmdSemanaAnterior.Name = "cmdSemanaAnterior"
        Me.cmdSemanaAnterior.Size = New System.Drawing.Size(25, 37)
        Me.cmdSemanaAnterior.TabIndex = 1769
        '
        'txtInfoFecha
        '
        Me.txtInfoFecha.EditValue = ""
        Me.txtInfoFecha.Enabled = False
        Me.txtInfoFecha.EnterMoveNextControl = True
        Me.txtInfoFecha.Location = New System.Drawing.Point(1644, 4)
        Me.txtInfoFecha.Name = "txtInfoFecha"
        Me.txtInfoFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoFecha.Properties.Appearance.Options.UseFont = True
        Me.txtInfoFecha.Properties.Appearance.Options.UseTextOptions = True
        Me.txtInfoFecha.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtInfoFecha.Properties.AutoHeight = False
        Me.txtInfoFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtInfoFecha.Size = New System.Drawing.Size(215, 37)
        Me.txtInfoFecha.TabIndex = 1745
        Me.txtInfoFecha.Tag = ""
        '
        'cmdSemanaSiguiente
        '
        Me.cmdSemanaSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdSemanaSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSemanaSiguiente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSemanaSiguiente.Location = New System.Drawing.Point(1864, 4)
        Me.cmdSemanaSiguiente.Name = "cmdSemanaSiguiente"
        Me.cmdSemanaSiguiente.Size = New System.Drawing.Size(25, 37)
        Me.cmdSemanaSiguiente.TabIndex = 1768
        '
        'Panel
        '
        Me.Panel.Controls.Add(Me.lblColorEtapa)
        Me.Panel.Controls.Add(Me.slueGrupos)
        Me.Panel.Controls.Add(Me.ProgressPanel1)
        Me.Panel.Controls.Add(Me.cmdVistaRejilla)
        Me.Panel.Controls.Add(Me.scBuscarEventos)
        Me.Panel.Controls.Add(Me.cmdSemanaAnterior)
        Me.Panel.Controls.Add(Me.txtInfoFecha)
        Me.Panel.Controls.Add(Me.btnFiltrar)
        Me.Panel.Controls.Add(Me.cmdSemanaSiguiente)
        Me.Panel.Controls.Add(Me.ctlBuscar)
        Me.Panel.Controls.Add(Me.nbTodos)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(1954, 51)
        Me.Panel.TabIndex = 1767
        '
        'lblColorEtapa
        '
        Me.lblColorEtapa.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblColorEtapa.Appearance.Options.UseFont = True
        Me.lblColorEtapa.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblColorEtapa.Location = New System.Drawing.Point(852, 7)
        Me.lblColorEtapa.Name = "lblColorEtapa"
        Me.lblColorEtapa.Size = New System.Drawing.Size(273, 11)
        Me.lblColorEtapa.TabIndex = 2463
        Me.lblColorEtapa.Visible = False
        '
        'slueGrupos
        '
        Me.slueGrupos.EditValue = " "
        Me.slueGrupos.Location = New System.Drawing.Point(810, 5)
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
        Me.slueGrupos.Size = New System.Drawing.Size(334, 37)
        Me.slueGrupos.TabIndex = 2462
        Me.slueGrupos.Visible = False
        '
        'slueGruposView
        '
        Me.slueGruposView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueGruposView.Name = "slueGruposView"
        Me.slueGruposView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueGruposView.OptionsView.ShowGroupPanel = False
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
        Me.ProgressPanel1.BarAnimationMotionType = DevExpress.Utils.Animation.MotionType.Forward
        Me.ProgressPanel1.Caption = ""
        Me.ProgressPanel1.Description = ""
        Me.ProgressPanel1.FrameCount = 15000
        Me.ProgressPanel1.FrameInterval = 500
        Me.ProgressPanel1.LineAnimationElementHeight = 7
        Me.ProgressPanel1.Location = New System.Drawing.Point(304, 33)
        Me.ProgressPanel1.Name = "ProgressPanel1"
        Me.ProgressPanel1.RingAnimationDiameter = 5
        Me.ProgressPanel1.ShowCaption = False
        Me.ProgressPanel1.ShowDescription = False
        Me.ProgressPanel1.ShowToolTips = False
        Me.ProgressPanel1.Size = New System.Drawing.Size(205, 9)
        Me.ProgressPanel1.TabIndex = 2461
        Me.ProgressPanel1.Visible = False
        Me.ProgressPanel1.WaitAnimationType = DevExpress.Utils.Animation.WaitingAnimatorType.Bar
        '
        'cmdVistaRejilla
        '
        Me.cmdVistaRejilla.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdVistaRejilla.Appearance.Options.UseFont = True
        Me.cmdVistaRejilla.Appearance.Options.UseTextOptions = True
        Me.cmdVistaRejilla.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdVistaRejilla.ImageOptions.SvgImage = CType(resources.GetObject("cmdVistaRejilla.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdVistaRejilla.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.cmdVistaRejilla.Location = New System.Drawing.Point(1250, 5)
        Me.cmdVistaRejilla.Name = "cmdVistaRejilla"
        Me.cmdVistaRejilla.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdVistaRejilla.Size = New System.Drawing.Size(143, 37)
        Me.cmdVistaRejilla.TabIndex = 2459
        Me.cmdVistaRejilla.Text = "Vista Rejilla"
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Client = Me.grdGrupos
        Me.ctlBuscar.Location = New System.Drawing.Point(41, 17)
        Me.ctlBuscar.Name = "ctlBuscar"
        Me.ctlBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions7.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions7.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem13.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem13.Text = "Activar Filtros"
        ToolTipItem7.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        EditorButtonImageOptions8.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions8.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem14.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem14.Text = "Exportar a Excel"
        ToolTipItem8.Text = "Exporta la Rejilla a Excel"
        SuperToolTip8.Items.Add(ToolTipTitleItem14)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        EditorButtonImageOptions9.ImageUri.Uri = "Save"
        EditorButtonImageOptions9.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem15.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem15.Text = "Guardar Rejilla"
        ToolTipItem9.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip9.Items.Add(ToolTipTitleItem15)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        EditorButtonImageOptions10.SvgImage = CType(resources.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions10.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem16.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem16.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem10.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Original"
        SuperToolTip10.Items.Add(ToolTipTitleItem16)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        EditorButtonImageOptions11.SvgImage = CType(resources.GetObject("EditorButtonImageOptions11.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions11.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem17.Text = "Agrupar Celdas"
        ToolTipItem11.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem11.Text = "Combina las Celdas de igual Valor"
        SuperToolTip11.Items.Add(ToolTipTitleItem17)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        EditorButtonImageOptions12.Image = CType(resources.GetObject("EditorButtonImageOptions12.Image"), System.Drawing.Image)
        ToolTipTitleItem18.Text = "Quitar Filtros"
        ToolTipItem12.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem12.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip12.Items.Add(ToolTipTitleItem18)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.ctlBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject11, SerializableAppearanceObject12, SerializableAppearanceObject13, SerializableAppearanceObject14, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject15, SerializableAppearanceObject16, SerializableAppearanceObject17, SerializableAppearanceObject18, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject19, SerializableAppearanceObject20, SerializableAppearanceObject21, SerializableAppearanceObject22, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject23, SerializableAppearanceObject24, SerializableAppearanceObject25, SerializableAppearanceObject26, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject27, SerializableAppearanceObject28, SerializableAppearanceObject29, SerializableAppearanceObject30, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject31, SerializableAppearanceObject32, SerializableAppearanceObject33, SerializableAppearanceObject34, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlBuscar.Properties.Client = Me.grdGrupos
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.Always
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(246, 25)
        Me.ctlBuscar.TabIndex = 2460
        Me.ctlBuscar.Visible = False
        '
        'grdGrupos
        '
        Me.grdGrupos.AllowDrop = True
        Me.grdGrupos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGrupos.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grdGrupos.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grdGrupos.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grdGrupos.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grdGrupos.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.grdGrupos.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.grdGrupos.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.grdGrupos.EmbeddedNavigator.TextStringFormat = "Evento {0} de {1}"
        Me.grdGrupos.Location = New System.Drawing.Point(0, 0)
        Me.grdGrupos.MainView = Me.grdGruposView
        Me.grdGrupos.Name = "grdGrupos"
        Me.grdGrupos.Size = New System.Drawing.Size(1914, 738)
        Me.grdGrupos.TabIndex = 1333
        Me.grdGrupos.UseEmbeddedNavigator = True
        Me.grdGrupos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdGruposView})
        Me.grdGrupos.Visible = False
        '
        'grdGruposView
        '
        Me.grdGruposView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdGruposBand})
        Me.grdGruposView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdGruposView.GridControl = Me.grdGrupos
        Me.grdGruposView.Name = "grdGruposView"
        Me.grdGruposView.OptionsBehavior.Editable = False
        Me.grdGruposView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdGruposView.OptionsFind.AllowFindInExpandedDetails = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdGruposView.OptionsView.ShowGroupPanel = False
        Me.grdGruposView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdGruposView.OptionsView.ShowViewCaption = True
        '
        'grdGruposBand
        '
        Me.grdGruposBand.Name = "grdGruposBand"
        Me.grdGruposBand.VisibleIndex = 0
        '
        'nbTodos
        '
        Me.nbTodos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbTodos.Appearance.Options.UseFont = True
        Me.nbTodos.ImageOptions.SvgImage = CType(resources.GetObject("nbTodos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbTodos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbTodos.Location = New System.Drawing.Point(609, 5)
        Me.nbTodos.Name = "nbTodos"
        Me.nbTodos.Size = New System.Drawing.Size(195, 37)
        Me.nbTodos.TabIndex = 2464
        Me.nbTodos.Text = "Mostrar Todos los Eventos"
        Me.nbTodos.Visible = False
        '
        'NavigationFrame1
        '
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage1)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage2)
        Me.NavigationFrame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationFrame1.Location = New System.Drawing.Point(20, 51)
        Me.NavigationFrame1.Name = "NavigationFrame1"
        Me.NavigationFrame1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2})
        Me.NavigationFrame1.SelectedPage = Me.NavigationPage1
        Me.NavigationFrame1.Size = New System.Drawing.Size(1914, 828)
        Me.NavigationFrame1.TabIndex = 1769
        Me.NavigationFrame1.Text = "NavigationFrame1"
        Me.NavigationFrame1.TransitionAnimationProperties.FrameCount = 100
        Me.NavigationFrame1.TransitionAnimationProperties.FrameInterval = 1000
        Me.NavigationFrame1.TransitionType = DevExpress.Utils.Animation.Transitions.Flip
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.TileEventos)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1914, 828)
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.grdGrupos)
        Me.NavigationPage2.Controls.Add(Me.CtlCheckList1)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1914, 828)
        '
        'CtlCheckList1
        '
        Me.CtlCheckList1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CtlCheckList1.Location = New System.Drawing.Point(0, 738)
        Me.CtlCheckList1.Name = "CtlCheckList1"
        Me.CtlCheckList1.Size = New System.Drawing.Size(1914, 90)
        Me.CtlCheckList1.TabIndex = 1717
        Me.CtlCheckList1.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(20, 879)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1914, 20)
        Me.LabelControl4.TabIndex = 1772
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1934, 51)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(20, 848)
        Me.LabelControl6.TabIndex = 1771
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 51)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 848)
        Me.LabelControl5.TabIndex = 1770
        '
        'frmSelectorEventos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1954, 899)
        Me.Controls.Add(Me.NavigationFrame1)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.Panel)
        Me.Name = "frmSelectorEventos"
        Me.Text = "Selector de Eventos"
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscarEventos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileEventos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileEventosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel.ResumeLayout(False)
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrame1.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents svgImageCollection As DevExpress.Utils.SvgImageCollection
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents DDOperariosHR As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents DDOperarios As DevExpress.Utils.DragDrop.DragDropEvents
    Public WithEvents scBuscarEventos As DevExpress.XtraEditors.SearchControl
    Friend WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
    Private WithEvents htmlMessageTemplateCollection As DevExpress.Utils.Html.HtmlTemplateCollection
    Private WithEvents confirmMessageTemplate1 As DevExpress.Utils.Html.HtmlTemplate
    Private WithEvents confirmMessageTemplate2 As DevExpress.Utils.Html.HtmlTemplate
    Private WithEvents notificationMessageTemplate1 As DevExpress.Utils.Html.HtmlTemplate
    Friend WithEvents tvstrApellidos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvstrNombre As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvnumPrecioDia As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvnumCodigo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvstrDescripcion As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents btnFiltrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSemanaAnterior As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtInfoFecha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdSemanaSiguiente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel As DevExpress.XtraEditors.PanelControl
    Private WithEvents TileEventos As DevExpress.XtraGrid.GridControl
    Private WithEvents TileEventosView As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents colNombreCliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colnumID As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colfecDiaEvento As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colsTecnicos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents NavigationFrame1 As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents grdGrupos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdGruposView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdGruposBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdVistaRejilla As DevExpress.XtraEditors.SimpleButton
    Public WithEvents ctlBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents ProgressPanel1 As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueGrupos As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueGruposView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents lblColorEtapa As DevExpress.XtraEditors.LabelControl
    Friend WithEvents nbTodos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CtlCheckList1 As ctlCheckList
End Class
