<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlBusquedas
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl invalida al método Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlBusquedas))
        Me.AuxiliarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.AuxiliarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdBuscar = New DevExpress.XtraGrid.GridControl()
        Me.grdBuscarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdBuscarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.cboTipo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.cmdRecargarRef = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdTodoSat = New DevExpress.XtraEditors.SimpleButton()
        Me.tnpBarra = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbRecargarRejilla = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdEditarRejilla = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton2 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.PanelFamilia = New DevExpress.XtraEditors.PanelControl()
        Me.TileBarFamilias = New DevExpress.XtraBars.Navigation.TileBar()
        Me.TileBarGroupFamilia = New DevExpress.XtraBars.Navigation.TileBarGroup()
        Me.PanelFamSubFam = New DevExpress.XtraEditors.PanelControl()
        Me.imgMini = New DevExpress.XtraEditors.PictureEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblInfoDoc = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdTodoSatClientes = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.AuxiliarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.cboTipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelFamilia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFamilia.SuspendLayout()
        CType(Me.PanelFamSubFam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFamSubFam.SuspendLayout()
        CType(Me.imgMini.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'AuxiliarView
        '
        Me.AuxiliarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.AuxiliarBand})
        Me.AuxiliarView.GridControl = Me.grdBuscar
        Me.AuxiliarView.Name = "AuxiliarView"
        '
        'AuxiliarBand
        '
        Me.AuxiliarBand.Caption = "GridBand1"
        Me.AuxiliarBand.Name = "AuxiliarBand"
        Me.AuxiliarBand.VisibleIndex = 0
        '
        'grdBuscar
        '
        Me.grdBuscar.AccessibleDescription = "NOBLOQUEAR"
        Me.grdBuscar.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.AuxiliarView
        GridLevelNode1.RelationName = "Auxiliar"
        Me.grdBuscar.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdBuscar.Location = New System.Drawing.Point(20, 159)
        Me.grdBuscar.MainView = Me.grdBuscarView
        Me.grdBuscar.Name = "grdBuscar"
        Me.grdBuscar.Size = New System.Drawing.Size(1855, 639)
        Me.grdBuscar.TabIndex = 1606
        Me.grdBuscar.UseEmbeddedNavigator = True
        Me.grdBuscar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdBuscarView, Me.AuxiliarView})
        '
        'grdBuscarView
        '
        Me.grdBuscarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdBuscarBand})
        Me.grdBuscarView.GridControl = Me.grdBuscar
        Me.grdBuscarView.Name = "grdBuscarView"
        Me.grdBuscarView.OptionsBehavior.Editable = False
        Me.grdBuscarView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.grdBuscarView.OptionsFind.FindDelay = 100
        Me.grdBuscarView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdBuscarView.OptionsView.ShowAutoFilterRow = True
        Me.grdBuscarView.OptionsView.ShowGroupPanel = False
        '
        'grdBuscarBand
        '
        Me.grdBuscarBand.Name = "grdBuscarBand"
        Me.grdBuscarBand.VisibleIndex = 0
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'PanelControl10
        '
        Me.PanelControl10.Controls.Add(Me.cmdTodoSatClientes)
        Me.PanelControl10.Controls.Add(Me.cboTipo)
        Me.PanelControl10.Controls.Add(Me.scBuscar)
        Me.PanelControl10.Controls.Add(Me.cmdRecargarRef)
        Me.PanelControl10.Controls.Add(Me.cmdTodoSat)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl10.Location = New System.Drawing.Point(20, 113)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(1855, 46)
        Me.PanelControl10.TabIndex = 1624
        '
        'cboTipo
        '
        Me.cboTipo.EditValue = ""
        Me.cboTipo.EnterMoveNextControl = True
        Me.cboTipo.Location = New System.Drawing.Point(351, 6)
        Me.cboTipo.Name = "cboTipo"
        Me.cboTipo.Properties.AdvancedModeOptions.Label = "Tipo:"
        Me.cboTipo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTipo.Properties.Appearance.Options.UseFont = True
        Me.cboTipo.Properties.AutoHeight = False
        Me.cboTipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.cboTipo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboTipo.Size = New System.Drawing.Size(95, 34)
        Me.cboTipo.TabIndex = 2246
        Me.cboTipo.Tag = ""
        Me.cboTipo.Visible = False
        '
        'scBuscar
        '
        Me.scBuscar.Location = New System.Drawing.Point(26, 14)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Activar Filtros"
        ToolTipItem1.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem2.Text = "Exportar a Excel"
        ToolTipItem2.Text = "Exporta la Rejilla a Excel"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Guardar Rejilla"
        ToolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Original"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Combina las Celdas de igual Valor"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        ToolTipTitleItem6.Text = "Quitar Filtros"
        ToolTipItem6.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem6.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default], "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default], "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default], "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default], "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default], "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default], "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoChangeSearchToClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(287, 26)
        Me.scBuscar.TabIndex = 2244
        '
        'cmdRecargarRef
        '
        Me.cmdRecargarRef.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdRecargarRef.Appearance.Options.UseFont = True
        Me.cmdRecargarRef.Appearance.Options.UseTextOptions = True
        Me.cmdRecargarRef.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdRecargarRef.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdRecargarRef.AppearanceHovered.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRecargarRef.AppearanceHovered.Options.UseFont = True
        Me.cmdRecargarRef.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdRecargarRef.ImageOptions.SvgImage = CType(resources.GetObject("cmdRecargarRef.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRecargarRef.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRecargarRef.Location = New System.Drawing.Point(351, 6)
        Me.cmdRecargarRef.Name = "cmdRecargarRef"
        Me.cmdRecargarRef.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdRecargarRef.Size = New System.Drawing.Size(206, 34)
        Me.cmdRecargarRef.TabIndex = 1279
        Me.cmdRecargarRef.Text = "Cargar Todas las Referencias"
        Me.cmdRecargarRef.Visible = False
        '
        'cmdTodoSat
        '
        Me.cmdTodoSat.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdTodoSat.Appearance.Options.UseFont = True
        Me.cmdTodoSat.Appearance.Options.UseTextOptions = True
        Me.cmdTodoSat.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdTodoSat.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdTodoSat.AppearanceHovered.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdTodoSat.AppearanceHovered.Options.UseFont = True
        Me.cmdTodoSat.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdTodoSat.ImageOptions.SvgImage = CType(resources.GetObject("cmdTodoSat.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdTodoSat.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdTodoSat.Location = New System.Drawing.Point(351, 6)
        Me.cmdTodoSat.Name = "cmdTodoSat"
        Me.cmdTodoSat.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdTodoSat.Size = New System.Drawing.Size(189, 34)
        Me.cmdTodoSat.TabIndex = 2245
        Me.cmdTodoSat.Text = "Cargar Todas las Ordenes"
        Me.cmdTodoSat.Visible = False
        '
        'tnpBarra
        '
        Me.tnpBarra.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.tnpBarra.Buttons.Add(Me.nbRecargarRejilla)
        Me.tnpBarra.Buttons.Add(Me.cmdEditarRejilla)
        Me.tnpBarra.Buttons.Add(Me.NavButton2)
        Me.tnpBarra.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpBarra.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBarra.Dock = System.Windows.Forms.DockStyle.Right
        Me.tnpBarra.Location = New System.Drawing.Point(1402, 0)
        Me.tnpBarra.Name = "tnpBarra"
        Me.tnpBarra.Size = New System.Drawing.Size(453, 57)
        Me.tnpBarra.TabIndex = 1707
        '
        'nbRecargarRejilla
        '
        Me.nbRecargarRejilla.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.nbRecargarRejilla.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbRecargarRejilla.Appearance.Options.UseFont = True
        Me.nbRecargarRejilla.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbRecargarRejilla.AppearanceHovered.Options.UseFont = True
        Me.nbRecargarRejilla.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbRecargarRejilla.AppearanceSelected.Options.UseFont = True
        Me.nbRecargarRejilla.Caption = "Actualizar Rejilla"
        Me.nbRecargarRejilla.ImageOptions.SvgImage = CType(resources.GetObject("nbRecargarRejilla.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbRecargarRejilla.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbRecargarRejilla.Name = "nbRecargarRejilla"
        '
        'cmdEditarRejilla
        '
        Me.cmdEditarRejilla.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.cmdEditarRejilla.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdEditarRejilla.Appearance.Options.UseFont = True
        Me.cmdEditarRejilla.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdEditarRejilla.AppearanceHovered.Options.UseFont = True
        Me.cmdEditarRejilla.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditarRejilla.AppearanceSelected.Options.UseFont = True
        Me.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla"
        Me.cmdEditarRejilla.ImageOptions.SvgImage = CType(resources.GetObject("cmdEditarRejilla.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdEditarRejilla.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdEditarRejilla.Name = "cmdEditarRejilla"
        '
        'NavButton2
        '
        Me.NavButton2.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.NavButton2.Caption = Nothing
        Me.NavButton2.Enabled = False
        Me.NavButton2.Name = "NavButton2"
        Me.NavButton2.Padding = New System.Windows.Forms.Padding(50, -1, -1, -1)
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Controls.Add(Me.TileBarFamilias)
        Me.PanelFamilia.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFamilia.Location = New System.Drawing.Point(2, 2)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(1851, 45)
        Me.PanelFamilia.TabIndex = 1625
        '
        'TileBarFamilias
        '
        Me.TileBarFamilias.AllowDrop = True
        Me.TileBarFamilias.AllowSelectedItem = True
        Me.TileBarFamilias.AppearanceItem.Selected.BackColor = System.Drawing.Color.Gold
        Me.TileBarFamilias.AppearanceItem.Selected.ForeColor = System.Drawing.Color.Black
        Me.TileBarFamilias.AppearanceItem.Selected.Options.UseBackColor = True
        Me.TileBarFamilias.AppearanceItem.Selected.Options.UseForeColor = True
        Me.TileBarFamilias.Cursor = System.Windows.Forms.Cursors.Default
        Me.TileBarFamilias.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileBarFamilias.Groups.Add(Me.TileBarGroupFamilia)
        Me.TileBarFamilias.IndentBetweenGroups = 10
        Me.TileBarFamilias.IndentBetweenItems = 10
        Me.TileBarFamilias.Location = New System.Drawing.Point(6, -35)
        Me.TileBarFamilias.MaxId = 6
        Me.TileBarFamilias.Name = "TileBarFamilias"
        Me.TileBarFamilias.Padding = New System.Windows.Forms.Padding(0)
        Me.TileBarFamilias.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollButtons
        Me.TileBarFamilias.Size = New System.Drawing.Size(1725, 79)
        Me.TileBarFamilias.TabIndex = 1
        Me.TileBarFamilias.Text = "TileBar1"
        '
        'TileBarGroupFamilia
        '
        Me.TileBarGroupFamilia.Name = "TileBarGroupFamilia"
        '
        'PanelFamSubFam
        '
        Me.PanelFamSubFam.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelFamSubFam.Appearance.Options.UseBackColor = True
        Me.PanelFamSubFam.Controls.Add(Me.PanelFamilia)
        Me.PanelFamSubFam.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFamSubFam.Location = New System.Drawing.Point(20, 64)
        Me.PanelFamSubFam.Name = "PanelFamSubFam"
        Me.PanelFamSubFam.Size = New System.Drawing.Size(1855, 49)
        Me.PanelFamSubFam.TabIndex = 1627
        Me.PanelFamSubFam.Visible = False
        '
        'imgMini
        '
        Me.imgMini.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgMini.Location = New System.Drawing.Point(850, 345)
        Me.imgMini.Name = "imgMini"
        Me.imgMini.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.imgMini.Properties.ShowScrollBars = True
        Me.imgMini.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.imgMini.Properties.ZoomingOperationMode = DevExpress.XtraEditors.Repository.ZoomingOperationMode.MouseWheel
        Me.imgMini.Size = New System.Drawing.Size(195, 128)
        Me.imgMini.TabIndex = 1655
        Me.imgMini.Tag = ""
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.tnpBarra)
        Me.PanelControl2.Controls.Add(Me.lblInfoDoc)
        Me.PanelControl2.Controls.Add(Me.LabelControl38)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.LabelControl30)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(20, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1855, 64)
        Me.PanelControl2.TabIndex = 1741
        '
        'lblInfoDoc
        '
        Me.lblInfoDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInfoDoc.Appearance.Options.UseFont = True
        Me.lblInfoDoc.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoDoc.Location = New System.Drawing.Point(36, 12)
        Me.lblInfoDoc.Name = "lblInfoDoc"
        Me.lblInfoDoc.Size = New System.Drawing.Size(955, 36)
        Me.lblInfoDoc.TabIndex = 1793
        Me.lblInfoDoc.Text = "FICHA"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1855, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1855, 1)
        Me.LabelControl1.TabIndex = 1698
        Me.LabelControl1.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(20, 798)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1855, 20)
        Me.LabelControl4.TabIndex = 1746
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 818)
        Me.LabelControl5.TabIndex = 1744
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1875, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(20, 818)
        Me.LabelControl6.TabIndex = 1745
        '
        'cmdTodoSatClientes
        '
        Me.cmdTodoSatClientes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdTodoSatClientes.Appearance.Options.UseFont = True
        Me.cmdTodoSatClientes.Appearance.Options.UseTextOptions = True
        Me.cmdTodoSatClientes.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdTodoSatClientes.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdTodoSatClientes.AppearanceHovered.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdTodoSatClientes.AppearanceHovered.Options.UseFont = True
        Me.cmdTodoSatClientes.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdTodoSatClientes.ImageOptions.SvgImage = CType(resources.GetObject("SimpleButton1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdTodoSatClientes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdTodoSatClientes.Location = New System.Drawing.Point(351, 6)
        Me.cmdTodoSatClientes.Name = "cmdTodoSatClientes"
        Me.cmdTodoSatClientes.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdTodoSatClientes.Size = New System.Drawing.Size(189, 34)
        Me.cmdTodoSatClientes.TabIndex = 2247
        Me.cmdTodoSatClientes.Text = "Cargar Todas las Ordenes"
        Me.cmdTodoSatClientes.Visible = False
        '
        'ctlBusquedas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdBuscar)
        Me.Controls.Add(Me.PanelControl10)
        Me.Controls.Add(Me.PanelFamSubFam)
        Me.Controls.Add(Me.imgMini)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl6)
        Me.Name = "ctlBusquedas"
        Me.Size = New System.Drawing.Size(1895, 818)
        CType(Me.AuxiliarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        CType(Me.cboTipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelFamilia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFamilia.ResumeLayout(False)
        CType(Me.PanelFamSubFam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFamSubFam.ResumeLayout(False)
        CType(Me.imgMini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdBuscar As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdBuscarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdBuscarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tnpBarra As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdEditarRejilla As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbRecargarRejilla As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton2 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelFamilia As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileBarFamilias As DevExpress.XtraBars.Navigation.TileBar
    Friend WithEvents TileBarGroupFamilia As DevExpress.XtraBars.Navigation.TileBarGroup
    Friend WithEvents cmdRecargarRef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelFamSubFam As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgMini As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents AuxiliarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents AuxiliarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInfoDoc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdTodoSat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboTipo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmdTodoSatClientes As DevExpress.XtraEditors.SimpleButton
End Class
