<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBusquedaArti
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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBusquedaArti))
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
        Me.AuxiliarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.AuxiliarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdBuscar = New DevExpress.XtraGrid.GridControl()
        Me.grdBuscarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdBuscarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelFamSubFam = New DevExpress.XtraEditors.PanelControl()
        Me.PanelPartEstad = New DevExpress.XtraEditors.PanelControl()
        Me.TileBarPartEstad = New DevExpress.XtraBars.Navigation.TileBar()
        Me.TileBarGrupoPartidas = New DevExpress.XtraBars.Navigation.TileBarGroup()
        Me.PanelSubFamilia = New DevExpress.XtraEditors.PanelControl()
        Me.TileBarSubFamilias = New DevExpress.XtraBars.Navigation.TileBar()
        Me.TileBarGroupSubFamilia = New DevExpress.XtraBars.Navigation.TileBarGroup()
        Me.PanelFamilia = New DevExpress.XtraEditors.PanelControl()
        Me.TileBarFamilias = New DevExpress.XtraBars.Navigation.TileBar()
        Me.TileBarGroupFamilia = New DevExpress.XtraBars.Navigation.TileBarGroup()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.NavButton2 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.imgMini = New DevExpress.XtraEditors.PictureEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.tnpOpciones = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbNuevo = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton3 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.tnpBarra = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdEditarRejilla = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.PanelOpciones = New DevExpress.XtraEditors.PanelControl()
        Me.chkCompraVenta = New DevExpress.XtraEditors.CheckEdit()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.chkInactivos = New DevExpress.XtraEditors.CheckEdit()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdOcultarImagen = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCargarLotes = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRecargarRef = New DevExpress.XtraEditors.SimpleButton()
        Me.TileNavCategory3 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        CType(Me.AuxiliarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelFamSubFam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFamSubFam.SuspendLayout()
        CType(Me.PanelPartEstad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPartEstad.SuspendLayout()
        CType(Me.PanelSubFamilia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSubFamilia.SuspendLayout()
        CType(Me.PanelFamilia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFamilia.SuspendLayout()
        CType(Me.imgMini.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.tnpOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOpciones.SuspendLayout()
        CType(Me.chkCompraVenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInactivos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.grdBuscar.Location = New System.Drawing.Point(20, 249)
        Me.grdBuscar.MainView = Me.grdBuscarView
        Me.grdBuscar.Name = "grdBuscar"
        Me.grdBuscar.Size = New System.Drawing.Size(1856, 719)
        Me.grdBuscar.TabIndex = 1747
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
        'PanelFamSubFam
        '
        Me.PanelFamSubFam.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelFamSubFam.Appearance.Options.UseBackColor = True
        Me.PanelFamSubFam.Controls.Add(Me.PanelPartEstad)
        Me.PanelFamSubFam.Controls.Add(Me.PanelSubFamilia)
        Me.PanelFamSubFam.Controls.Add(Me.PanelFamilia)
        Me.PanelFamSubFam.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFamSubFam.Location = New System.Drawing.Point(20, 64)
        Me.PanelFamSubFam.Name = "PanelFamSubFam"
        Me.PanelFamSubFam.Size = New System.Drawing.Size(1856, 139)
        Me.PanelFamSubFam.TabIndex = 1749
        '
        'PanelPartEstad
        '
        Me.PanelPartEstad.Controls.Add(Me.TileBarPartEstad)
        Me.PanelPartEstad.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPartEstad.Location = New System.Drawing.Point(2, 92)
        Me.PanelPartEstad.Name = "PanelPartEstad"
        Me.PanelPartEstad.Size = New System.Drawing.Size(1852, 45)
        Me.PanelPartEstad.TabIndex = 1627
        '
        'TileBarPartEstad
        '
        Me.TileBarPartEstad.AllowDrop = True
        Me.TileBarPartEstad.AllowSelectedItem = True
        Me.TileBarPartEstad.AppearanceItem.Selected.BackColor = System.Drawing.Color.Gold
        Me.TileBarPartEstad.AppearanceItem.Selected.ForeColor = System.Drawing.Color.Black
        Me.TileBarPartEstad.AppearanceItem.Selected.Options.UseBackColor = True
        Me.TileBarPartEstad.AppearanceItem.Selected.Options.UseForeColor = True
        Me.TileBarPartEstad.Cursor = System.Windows.Forms.Cursors.Default
        Me.TileBarPartEstad.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileBarPartEstad.Groups.Add(Me.TileBarGrupoPartidas)
        Me.TileBarPartEstad.IndentBetweenGroups = 10
        Me.TileBarPartEstad.IndentBetweenItems = 10
        Me.TileBarPartEstad.Location = New System.Drawing.Point(6, -35)
        Me.TileBarPartEstad.MaxId = 6
        Me.TileBarPartEstad.Name = "TileBarPartEstad"
        Me.TileBarPartEstad.Padding = New System.Windows.Forms.Padding(0)
        Me.TileBarPartEstad.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.TouchScrollBar
        Me.TileBarPartEstad.Size = New System.Drawing.Size(1842, 79)
        Me.TileBarPartEstad.TabIndex = 1280
        Me.TileBarPartEstad.Text = "TileBar1"
        '
        'TileBarGrupoPartidas
        '
        Me.TileBarGrupoPartidas.Name = "TileBarGrupoPartidas"
        '
        'PanelSubFamilia
        '
        Me.PanelSubFamilia.Controls.Add(Me.TileBarSubFamilias)
        Me.PanelSubFamilia.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSubFamilia.Location = New System.Drawing.Point(2, 47)
        Me.PanelSubFamilia.Name = "PanelSubFamilia"
        Me.PanelSubFamilia.Size = New System.Drawing.Size(1852, 45)
        Me.PanelSubFamilia.TabIndex = 1626
        '
        'TileBarSubFamilias
        '
        Me.TileBarSubFamilias.AllowDrop = True
        Me.TileBarSubFamilias.AllowSelectedItem = True
        Me.TileBarSubFamilias.AppearanceItem.Selected.BackColor = System.Drawing.Color.Gold
        Me.TileBarSubFamilias.AppearanceItem.Selected.ForeColor = System.Drawing.Color.Black
        Me.TileBarSubFamilias.AppearanceItem.Selected.Options.UseBackColor = True
        Me.TileBarSubFamilias.AppearanceItem.Selected.Options.UseForeColor = True
        Me.TileBarSubFamilias.Cursor = System.Windows.Forms.Cursors.Default
        Me.TileBarSubFamilias.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileBarSubFamilias.Groups.Add(Me.TileBarGroupSubFamilia)
        Me.TileBarSubFamilias.IndentBetweenGroups = 10
        Me.TileBarSubFamilias.IndentBetweenItems = 10
        Me.TileBarSubFamilias.Location = New System.Drawing.Point(6, -35)
        Me.TileBarSubFamilias.MaxId = 6
        Me.TileBarSubFamilias.Name = "TileBarSubFamilias"
        Me.TileBarSubFamilias.Padding = New System.Windows.Forms.Padding(0)
        Me.TileBarSubFamilias.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.TouchScrollBar
        Me.TileBarSubFamilias.Size = New System.Drawing.Size(1843, 79)
        Me.TileBarSubFamilias.TabIndex = 1280
        Me.TileBarSubFamilias.Text = "TileBar1"
        '
        'TileBarGroupSubFamilia
        '
        Me.TileBarGroupSubFamilia.Name = "TileBarGroupSubFamilia"
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Controls.Add(Me.TileBarFamilias)
        Me.PanelFamilia.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFamilia.Location = New System.Drawing.Point(2, 2)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(1852, 45)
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
        Me.TileBarFamilias.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.TouchScrollBar
        Me.TileBarFamilias.Size = New System.Drawing.Size(1843, 79)
        Me.TileBarFamilias.TabIndex = 1
        Me.TileBarFamilias.Text = "TileBar1"
        '
        'TileBarGroupFamilia
        '
        Me.TileBarGroupFamilia.Name = "TileBarGroupFamilia"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(20, 968)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1856, 20)
        Me.LabelControl4.TabIndex = 1754
        '
        'NavButton2
        '
        Me.NavButton2.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.NavButton2.Caption = Nothing
        Me.NavButton2.Enabled = False
        Me.NavButton2.Name = "NavButton2"
        Me.NavButton2.Padding = New System.Windows.Forms.Padding(50, -1, -1, -1)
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
        Me.imgMini.TabIndex = 1750
        Me.imgMini.Tag = ""
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.tnpOpciones)
        Me.PanelControl2.Controls.Add(Me.tnpBarra)
        Me.PanelControl2.Controls.Add(Me.LabelControl38)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.LabelControl30)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(20, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1856, 64)
        Me.PanelControl2.TabIndex = 1751
        '
        'tnpOpciones
        '
        Me.tnpOpciones.Appearance.Options.UseFont = True
        Me.tnpOpciones.Buttons.Add(Me.nbNuevo)
        Me.tnpOpciones.Buttons.Add(Me.NavButton3)
        Me.tnpOpciones.DefaultCategory.Name = "TileNavCategory4"
        Me.tnpOpciones.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpOpciones.Location = New System.Drawing.Point(31, 7)
        Me.tnpOpciones.Name = "tnpOpciones"
        Me.tnpOpciones.Size = New System.Drawing.Size(726, 50)
        Me.tnpOpciones.TabIndex = 2283
        Me.tnpOpciones.Text = "1"
        '
        'nbNuevo
        '
        Me.nbNuevo.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbNuevo.Appearance.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold)
        Me.nbNuevo.Appearance.Options.UseFont = True
        Me.nbNuevo.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold)
        Me.nbNuevo.AppearanceHovered.Options.UseFont = True
        Me.nbNuevo.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold)
        Me.nbNuevo.AppearanceSelected.Options.UseFont = True
        Me.nbNuevo.Caption = Nothing
        Me.nbNuevo.ImageOptions.SvgImage = CType(resources.GetObject("nbNuevo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbNuevo.ImageOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.nbNuevo.Name = "nbNuevo"
        Me.nbNuevo.Padding = New System.Windows.Forms.Padding(3)
        '
        'NavButton3
        '
        Me.NavButton3.Appearance.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold)
        Me.NavButton3.Appearance.Options.UseFont = True
        Me.NavButton3.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold)
        Me.NavButton3.AppearanceDisabled.Options.UseFont = True
        Me.NavButton3.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold)
        Me.NavButton3.AppearanceHovered.Options.UseFont = True
        Me.NavButton3.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold)
        Me.NavButton3.AppearanceSelected.Options.UseFont = True
        Me.NavButton3.Caption = "ARTÍCULOS"
        Me.NavButton3.Enabled = False
        Me.NavButton3.Name = "NavButton3"
        '
        'tnpBarra
        '
        Me.tnpBarra.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.tnpBarra.Buttons.Add(Me.cmdEditarRejilla)
        Me.tnpBarra.Buttons.Add(Me.NavButton2)
        Me.tnpBarra.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpBarra.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBarra.Dock = System.Windows.Forms.DockStyle.Right
        Me.tnpBarra.Location = New System.Drawing.Point(1589, 0)
        Me.tnpBarra.Name = "tnpBarra"
        Me.tnpBarra.Size = New System.Drawing.Size(267, 57)
        Me.tnpBarra.TabIndex = 1707
        '
        'cmdEditarRejilla
        '
        Me.cmdEditarRejilla.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdEditarRejilla.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditarRejilla.Appearance.Options.UseFont = True
        Me.cmdEditarRejilla.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditarRejilla.AppearanceHovered.Options.UseFont = True
        Me.cmdEditarRejilla.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditarRejilla.AppearanceSelected.Options.UseFont = True
        Me.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla"
        Me.cmdEditarRejilla.ImageOptions.SvgImage = CType(resources.GetObject("cmdEditarRejilla.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdEditarRejilla.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdEditarRejilla.Name = "cmdEditarRejilla"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1856, 6)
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
        Me.LabelControl1.Size = New System.Drawing.Size(1856, 1)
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
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 988)
        Me.LabelControl5.TabIndex = 1752
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1876, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(20, 988)
        Me.LabelControl6.TabIndex = 1753
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'PanelOpciones
        '
        Me.PanelOpciones.Controls.Add(Me.chkCompraVenta)
        Me.PanelOpciones.Controls.Add(Me.scBuscar)
        Me.PanelOpciones.Controls.Add(Me.chkInactivos)
        Me.PanelOpciones.Controls.Add(Me.slueAlmacen)
        Me.PanelOpciones.Controls.Add(Me.cmdOcultarImagen)
        Me.PanelOpciones.Controls.Add(Me.cmdCargarLotes)
        Me.PanelOpciones.Controls.Add(Me.cmdRecargarRef)
        Me.PanelOpciones.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelOpciones.Location = New System.Drawing.Point(20, 203)
        Me.PanelOpciones.Name = "PanelOpciones"
        Me.PanelOpciones.Size = New System.Drawing.Size(1856, 46)
        Me.PanelOpciones.TabIndex = 1748
        '
        'chkCompraVenta
        '
        Me.chkCompraVenta.EnterMoveNextControl = True
        Me.chkCompraVenta.Location = New System.Drawing.Point(570, 16)
        Me.chkCompraVenta.Name = "chkCompraVenta"
        Me.chkCompraVenta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCompraVenta.Properties.Appearance.Options.UseFont = True
        Me.chkCompraVenta.Properties.AutoHeight = False
        Me.chkCompraVenta.Properties.Caption = "Sólo Artículos Compra / Venta"
        Me.chkCompraVenta.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkCompraVenta.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkCompraVenta.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkCompraVenta.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkCompraVenta.Size = New System.Drawing.Size(211, 23)
        Me.chkCompraVenta.TabIndex = 2245
        Me.chkCompraVenta.Tag = ""
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdBuscar
        Me.scBuscar.Location = New System.Drawing.Point(31, 14)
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
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scBuscar.Properties.Client = Me.grdBuscar
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(287, 26)
        Me.scBuscar.TabIndex = 2244
        '
        'chkInactivos
        '
        Me.chkInactivos.EnterMoveNextControl = True
        Me.chkInactivos.Location = New System.Drawing.Point(364, 16)
        Me.chkInactivos.Name = "chkInactivos"
        Me.chkInactivos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInactivos.Properties.Appearance.Options.UseFont = True
        Me.chkInactivos.Properties.AutoHeight = False
        Me.chkInactivos.Properties.Caption = "Sólo Artículos Inactivos"
        Me.chkInactivos.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkInactivos.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkInactivos.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkInactivos.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkInactivos.Size = New System.Drawing.Size(179, 23)
        Me.chkInactivos.TabIndex = 1710
        Me.chkInactivos.Tag = ""
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(1491, 4)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.AdvancedModeOptions.Label = "Almacen:"
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Size = New System.Drawing.Size(226, 36)
        Me.slueAlmacen.TabIndex = 1674
        Me.slueAlmacen.Tag = ""
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'cmdOcultarImagen
        '
        Me.cmdOcultarImagen.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdOcultarImagen.Appearance.Options.UseFont = True
        Me.cmdOcultarImagen.Appearance.Options.UseTextOptions = True
        Me.cmdOcultarImagen.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdOcultarImagen.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdOcultarImagen.AppearanceHovered.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdOcultarImagen.AppearanceHovered.Options.UseFont = True
        Me.cmdOcultarImagen.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdOcultarImagen.ImageOptions.SvgImage = CType(resources.GetObject("cmdOcultarImagen.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOcultarImagen.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOcultarImagen.Location = New System.Drawing.Point(1165, 6)
        Me.cmdOcultarImagen.Name = "cmdOcultarImagen"
        Me.cmdOcultarImagen.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdOcultarImagen.Size = New System.Drawing.Size(136, 34)
        Me.cmdOcultarImagen.TabIndex = 1673
        Me.cmdOcultarImagen.Text = "Ocultar Imagenes"
        '
        'cmdCargarLotes
        '
        Me.cmdCargarLotes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdCargarLotes.Appearance.Options.UseFont = True
        Me.cmdCargarLotes.Appearance.Options.UseTextOptions = True
        Me.cmdCargarLotes.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdCargarLotes.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdCargarLotes.AppearanceHovered.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdCargarLotes.AppearanceHovered.Options.UseFont = True
        Me.cmdCargarLotes.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCargarLotes.ImageOptions.SvgImage = CType(resources.GetObject("cmdCargarLotes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCargarLotes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCargarLotes.Location = New System.Drawing.Point(1018, 6)
        Me.cmdCargarLotes.Name = "cmdCargarLotes"
        Me.cmdCargarLotes.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCargarLotes.Size = New System.Drawing.Size(141, 34)
        Me.cmdCargarLotes.TabIndex = 1672
        Me.cmdCargarLotes.Text = "Cargar Sólo Lotes"
        '
        'cmdRecargarRef
        '
        Me.cmdRecargarRef.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdRecargarRef.Appearance.Options.UseFont = True
        Me.cmdRecargarRef.Appearance.Options.UseTextOptions = True
        Me.cmdRecargarRef.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdRecargarRef.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdRecargarRef.AppearanceHovered.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRecargarRef.AppearanceHovered.Options.UseFont = True
        Me.cmdRecargarRef.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdRecargarRef.ImageOptions.SvgImage = CType(resources.GetObject("cmdRecargarRef.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRecargarRef.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRecargarRef.Location = New System.Drawing.Point(808, 6)
        Me.cmdRecargarRef.Name = "cmdRecargarRef"
        Me.cmdRecargarRef.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdRecargarRef.Size = New System.Drawing.Size(204, 34)
        Me.cmdRecargarRef.TabIndex = 1279
        Me.cmdRecargarRef.Text = "Cargar Todas las Referencias"
        '
        'TileNavCategory3
        '
        Me.TileNavCategory3.Name = "TileNavCategory3"
        Me.TileNavCategory3.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'frmBusquedaArti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1896, 988)
        Me.Controls.Add(Me.grdBuscar)
        Me.Controls.Add(Me.PanelOpciones)
        Me.Controls.Add(Me.PanelFamSubFam)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.imgMini)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl6)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmBusquedaArti.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBusquedaArti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Búsqueda de Artículos"
        CType(Me.AuxiliarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelFamSubFam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFamSubFam.ResumeLayout(False)
        CType(Me.PanelPartEstad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPartEstad.ResumeLayout(False)
        CType(Me.PanelSubFamilia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSubFamilia.ResumeLayout(False)
        CType(Me.PanelFamilia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFamilia.ResumeLayout(False)
        CType(Me.imgMini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.tnpOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOpciones.ResumeLayout(False)
        CType(Me.chkCompraVenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInactivos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelFamSubFam As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelPartEstad As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileBarPartEstad As DevExpress.XtraBars.Navigation.TileBar
    Friend WithEvents TileBarGrupoPartidas As DevExpress.XtraBars.Navigation.TileBarGroup
    Friend WithEvents PanelSubFamilia As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileBarSubFamilias As DevExpress.XtraBars.Navigation.TileBar
    Friend WithEvents TileBarGroupSubFamilia As DevExpress.XtraBars.Navigation.TileBarGroup
    Friend WithEvents PanelFamilia As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileBarFamilias As DevExpress.XtraBars.Navigation.TileBar
    Friend WithEvents TileBarGroupFamilia As DevExpress.XtraBars.Navigation.TileBarGroup
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavButton2 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents imgMini As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tnpBarra As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdEditarRejilla As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AuxiliarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents AuxiliarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdBuscar As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdBuscarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdBuscarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents PanelOpciones As DevExpress.XtraEditors.PanelControl
    Public WithEvents chkCompraVenta As DevExpress.XtraEditors.CheckEdit
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents chkInactivos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdOcultarImagen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCargarLotes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRecargarRef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TileNavCategory3 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents tnpOpciones As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbNuevo As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton3 As DevExpress.XtraBars.Navigation.NavButton
End Class
