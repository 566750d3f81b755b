<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCategorias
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCategorias))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem14 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem15 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grdCategorias = New DevExpress.XtraGrid.GridControl()
        Me.grdCategoriasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdCategoriasBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl18 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdCateg = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdHucha = New DevExpress.XtraEditors.SimpleButton()
        Me.cboCategoria = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmdCrear = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl62 = New DevExpress.XtraEditors.LabelControl()
        Me.slueNombre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewNombre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.chkMediosHumanos = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl91 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporte = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPorGastos2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPorGastos1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.slueRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueRefView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl84 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCantidad = New DevExpress.XtraEditors.TextEdit()
        Me.txtPrecio = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.NavigationFrame1 = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.grdHucha = New DevExpress.XtraGrid.GridControl()
        Me.grdHuchaView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdHuchaBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.CtlBuscarGrid1 = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdCategorias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCategoriasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl18.SuspendLayout()
        CType(Me.cboCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMediosHumanos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorGastos2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorGastos1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFrame1.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.grdHucha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdHuchaView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.CtlBuscarGrid1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdCategorias
        '
        Me.grdCategorias.AllowDrop = True
        Me.grdCategorias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCategorias.Location = New System.Drawing.Point(0, 84)
        Me.grdCategorias.MainView = Me.grdCategoriasView
        Me.grdCategorias.Name = "grdCategorias"
        Me.grdCategorias.Size = New System.Drawing.Size(1729, 563)
        Me.grdCategorias.TabIndex = 1736
        Me.grdCategorias.UseEmbeddedNavigator = True
        Me.grdCategorias.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdCategoriasView})
        Me.grdCategorias.Visible = False
        '
        'grdCategoriasView
        '
        Me.grdCategoriasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdCategoriasBand})
        Me.grdCategoriasView.GridControl = Me.grdCategorias
        Me.grdCategoriasView.Name = "grdCategoriasView"
        Me.grdCategoriasView.OptionsBehavior.Editable = False
        Me.grdCategoriasView.OptionsFind.FindDelay = 100
        Me.grdCategoriasView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdCategoriasView.OptionsSelection.MultiSelect = True
        Me.grdCategoriasView.OptionsView.ShowGroupPanel = False
        '
        'grdCategoriasBand
        '
        Me.grdCategoriasBand.Name = "grdCategoriasBand"
        Me.grdCategoriasBand.VisibleIndex = 0
        Me.grdCategoriasBand.Width = 75
        '
        'PanelControl18
        '
        Me.PanelControl18.Controls.Add(Me.cmdCateg)
        Me.PanelControl18.Controls.Add(Me.cmdHucha)
        Me.PanelControl18.Controls.Add(Me.cboCategoria)
        Me.PanelControl18.Controls.Add(Me.cmdCrear)
        Me.PanelControl18.Controls.Add(Me.LabelControl7)
        Me.PanelControl18.Controls.Add(Me.LabelControl62)
        Me.PanelControl18.Controls.Add(Me.slueNombre)
        Me.PanelControl18.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl18.Location = New System.Drawing.Point(20, 64)
        Me.PanelControl18.Name = "PanelControl18"
        Me.PanelControl18.Size = New System.Drawing.Size(1729, 85)
        Me.PanelControl18.TabIndex = 1735
        '
        'cmdCateg
        '
        Me.cmdCateg.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCateg.ImageOptions.SvgImage = CType(resources.GetObject("cmdCateg.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCateg.ImageOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.cmdCateg.Location = New System.Drawing.Point(1483, 14)
        Me.cmdCateg.Name = "cmdCateg"
        Me.cmdCateg.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCateg.Size = New System.Drawing.Size(48, 40)
        Me.cmdCateg.TabIndex = 1784
        Me.cmdCateg.Visible = False
        '
        'cmdHucha
        '
        Me.cmdHucha.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdHucha.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdHucha.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.cmdHucha.Appearance.Options.UseBackColor = True
        Me.cmdHucha.Appearance.Options.UseFont = True
        Me.cmdHucha.Appearance.Options.UseForeColor = True
        Me.cmdHucha.Appearance.Options.UseTextOptions = True
        Me.cmdHucha.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdHucha.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdHucha.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdHucha.AppearanceHovered.ForeColor = System.Drawing.Color.LimeGreen
        Me.cmdHucha.AppearanceHovered.Options.UseBackColor = True
        Me.cmdHucha.AppearanceHovered.Options.UseForeColor = True
        Me.cmdHucha.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdHucha.AppearancePressed.ForeColor = System.Drawing.Color.White
        Me.cmdHucha.AppearancePressed.Options.UseBackColor = True
        Me.cmdHucha.AppearancePressed.Options.UseForeColor = True
        Me.cmdHucha.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdHucha.ImageOptions.SvgImage = CType(resources.GetObject("cmdHucha.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdHucha.ImageOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.cmdHucha.Location = New System.Drawing.Point(1483, 14)
        Me.cmdHucha.Name = "cmdHucha"
        Me.cmdHucha.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdHucha.Size = New System.Drawing.Size(48, 40)
        Me.cmdHucha.TabIndex = 1783
        Me.cmdHucha.Visible = False
        '
        'cboCategoria
        '
        Me.cboCategoria.EditValue = ""
        Me.cboCategoria.Location = New System.Drawing.Point(448, 58)
        Me.cboCategoria.Name = "cboCategoria"
        Me.cboCategoria.Properties.AutoHeight = False
        Me.cboCategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCategoria.Size = New System.Drawing.Size(395, 23)
        Me.cboCategoria.TabIndex = 1
        Me.cboCategoria.Tag = "strRegiIva"
        Me.cboCategoria.ToolTipTitle = "Mes de no Pago"
        '
        'cmdCrear
        '
        Me.cmdCrear.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCrear.ImageOptions.SvgImage = CType(resources.GetObject("cmdCrear.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCrear.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCrear.Location = New System.Drawing.Point(35, 5)
        Me.cmdCrear.Name = "cmdCrear"
        Me.cmdCrear.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCrear.Size = New System.Drawing.Size(160, 32)
        Me.cmdCrear.TabIndex = 1782
        Me.cmdCrear.Text = "Crear Categorías"
        Me.cmdCrear.Visible = False
        '
        'LabelControl7
        '
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Location = New System.Drawing.Point(448, 39)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl7.TabIndex = 1778
        Me.LabelControl7.Text = "Categoría"
        '
        'LabelControl62
        '
        Me.LabelControl62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl62.Location = New System.Drawing.Point(35, 43)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl62.TabIndex = 1754
        Me.LabelControl62.Text = "Cliente"
        '
        'slueNombre
        '
        Me.slueNombre.EditValue = " "
        Me.slueNombre.Location = New System.Drawing.Point(33, 58)
        Me.slueNombre.Name = "slueNombre"
        Me.slueNombre.Properties.AutoHeight = False
        Me.slueNombre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombre.Properties.NullText = ""
        Me.slueNombre.Properties.PopupView = Me.slueViewNombre
        Me.slueNombre.Size = New System.Drawing.Size(409, 23)
        Me.slueNombre.TabIndex = 0
        Me.slueNombre.ToolTip = "Nombre"
        '
        'slueViewNombre
        '
        Me.slueViewNombre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewNombre.Name = "slueViewNombre"
        Me.slueViewNombre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombre.OptionsView.ShowGroupPanel = False
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(1218, 59)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(467, 13)
        Me.LabelControl8.TabIndex = 1781
        Me.LabelControl8.Text = "NOTA: El Cálculo del Porcentaje de gastos no se ve reflejado en las líneas de la" & _
    "s categorías."
        '
        'chkMediosHumanos
        '
        Me.chkMediosHumanos.EnterMoveNextControl = True
        Me.chkMediosHumanos.Location = New System.Drawing.Point(928, 21)
        Me.chkMediosHumanos.Name = "chkMediosHumanos"
        Me.chkMediosHumanos.Properties.Appearance.Options.UseFont = True
        Me.chkMediosHumanos.Properties.Caption = "Medios Humanos"
        Me.chkMediosHumanos.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkMediosHumanos.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkMediosHumanos.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkMediosHumanos.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkMediosHumanos.Size = New System.Drawing.Size(138, 28)
        Me.chkMediosHumanos.TabIndex = 6
        Me.chkMediosHumanos.Tag = ""
        Me.chkMediosHumanos.ToolTipTitle = "Aplicar Descuento de Familia"
        '
        'LabelControl91
        '
        Me.LabelControl91.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl91.Location = New System.Drawing.Point(869, 5)
        Me.LabelControl91.Name = "LabelControl91"
        Me.LabelControl91.Size = New System.Drawing.Size(39, 16)
        Me.LabelControl91.TabIndex = 1774
        Me.LabelControl91.Text = "Importe"
        '
        'txtImporte
        '
        Me.txtImporte.EditValue = 0
        Me.txtImporte.Enabled = False
        Me.txtImporte.Location = New System.Drawing.Point(847, 25)
        Me.txtImporte.Name = "txtImporte"
        Me.txtImporte.Properties.AccessibleName = "Importe"
        Me.txtImporte.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporte.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporte.Properties.AutoHeight = False
        Me.txtImporte.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporte.Properties.NullText = "0"
        Me.txtImporte.Properties.ReadOnly = True
        Me.txtImporte.Size = New System.Drawing.Size(63, 23)
        Me.txtImporte.TabIndex = 1773
        Me.txtImporte.Tag = ""
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Location = New System.Drawing.Point(1306, 7)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl6.TabIndex = 1772
        Me.LabelControl6.Text = "% Gastos 2"
        '
        'txtPorGastos2
        '
        Me.txtPorGastos2.EditValue = "6"
        Me.txtPorGastos2.EnterMoveNextControl = True
        Me.txtPorGastos2.Location = New System.Drawing.Point(1308, 25)
        Me.txtPorGastos2.Name = "txtPorGastos2"
        Me.txtPorGastos2.Properties.AccessibleName = "Cantidad"
        Me.txtPorGastos2.Properties.AutoHeight = False
        Me.txtPorGastos2.Size = New System.Drawing.Size(82, 23)
        Me.txtPorGastos2.TabIndex = 9
        Me.txtPorGastos2.Tag = ""
        Me.txtPorGastos2.ToolTipTitle = "Peso"
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(1218, 7)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl5.TabIndex = 1770
        Me.LabelControl5.Text = "% Gastos 1"
        '
        'txtPorGastos1
        '
        Me.txtPorGastos1.EditValue = "13"
        Me.txtPorGastos1.EnterMoveNextControl = True
        Me.txtPorGastos1.Location = New System.Drawing.Point(1220, 25)
        Me.txtPorGastos1.Name = "txtPorGastos1"
        Me.txtPorGastos1.Properties.AccessibleName = "Cantidad"
        Me.txtPorGastos1.Properties.AutoHeight = False
        Me.txtPorGastos1.Size = New System.Drawing.Size(82, 23)
        Me.txtPorGastos1.TabIndex = 8
        Me.txtPorGastos1.Tag = ""
        Me.txtPorGastos1.ToolTipTitle = "Peso"
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(757, 7)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl4.TabIndex = 1768
        Me.LabelControl4.Text = "Precio"
        '
        'LabelControl3
        '
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(204, 7)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl3.TabIndex = 1767
        Me.LabelControl3.Text = "Descripción"
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(35, 7)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl2.TabIndex = 1766
        Me.LabelControl2.Text = "Referencia"
        '
        'slueRef
        '
        Me.slueRef.EditValue = ""
        Me.slueRef.EnterMoveNextControl = True
        Me.slueRef.Location = New System.Drawing.Point(33, 25)
        Me.slueRef.Name = "slueRef"
        Me.slueRef.Properties.AutoHeight = False
        Me.slueRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRef.Properties.NullText = ""
        Me.slueRef.Properties.PopupView = Me.slueRefView
        Me.slueRef.Size = New System.Drawing.Size(167, 23)
        Me.slueRef.TabIndex = 2
        Me.slueRef.Tag = ""
        '
        'slueRefView
        '
        Me.slueRefView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueRefView.Name = "slueRefView"
        Me.slueRefView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueRefView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueRefView.OptionsView.ShowGroupPanel = False
        '
        'txtDescripcion
        '
        Me.txtDescripcion.EditValue = ""
        Me.txtDescripcion.EnterMoveNextControl = True
        Me.txtDescripcion.Location = New System.Drawing.Point(206, 25)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.AutoHeight = False
        Me.txtDescripcion.Size = New System.Drawing.Size(459, 23)
        Me.txtDescripcion.TabIndex = 3
        Me.txtDescripcion.Tag = ""
        '
        'cmdOK
        '
        Me.cmdOK.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdOK.ImageOptions.SvgImage = CType(resources.GetObject("cmdOK.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOK.Location = New System.Drawing.Point(1097, 14)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdOK.Size = New System.Drawing.Size(103, 39)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Text = "Añadir"
        '
        'LabelControl84
        '
        Me.LabelControl84.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl84.Location = New System.Drawing.Point(669, 7)
        Me.LabelControl84.Name = "LabelControl84"
        Me.LabelControl84.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl84.TabIndex = 1320
        Me.LabelControl84.Text = "Cantidad"
        '
        'txtCantidad
        '
        Me.txtCantidad.EditValue = ""
        Me.txtCantidad.EnterMoveNextControl = True
        Me.txtCantidad.Location = New System.Drawing.Point(671, 25)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.AccessibleName = "Cantidad"
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Size = New System.Drawing.Size(82, 23)
        Me.txtCantidad.TabIndex = 4
        Me.txtCantidad.Tag = ""
        Me.txtCantidad.ToolTipTitle = "Peso"
        '
        'txtPrecio
        '
        Me.txtPrecio.EditValue = ""
        Me.txtPrecio.EnterMoveNextControl = True
        Me.txtPrecio.Location = New System.Drawing.Point(759, 25)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Properties.AccessibleName = "Cantidad"
        Me.txtPrecio.Properties.AutoHeight = False
        Me.txtPrecio.Size = New System.Drawing.Size(82, 23)
        Me.txtPrecio.TabIndex = 5
        Me.txtPrecio.Tag = ""
        Me.txtPrecio.ToolTipTitle = "Peso"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.ctlBuscar)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.txtPrecio)
        Me.PanelControl1.Controls.Add(Me.txtCantidad)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.LabelControl84)
        Me.PanelControl1.Controls.Add(Me.chkMediosHumanos)
        Me.PanelControl1.Controls.Add(Me.cmdOK)
        Me.PanelControl1.Controls.Add(Me.txtDescripcion)
        Me.PanelControl1.Controls.Add(Me.slueRef)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.LabelControl91)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.txtImporte)
        Me.PanelControl1.Controls.Add(Me.txtPorGastos1)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.txtPorGastos2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1729, 84)
        Me.PanelControl1.TabIndex = 1737
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Location = New System.Drawing.Point(33, 53)
        Me.ctlBuscar.Name = "ctlBuscar"
        Me.ctlBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Activar Filtros"
        ToolTipItem3.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip5.Items.Add(ToolTipTitleItem4)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip5.Items.Add(ToolTipItem3)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem5.Text = "Exportar a Excel"
        ToolTipItem4.Text = "Exporta la Rejilla a Excel"
        SuperToolTip6.Items.Add(ToolTipTitleItem5)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip6.Items.Add(ToolTipItem4)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem6.Text = "Guardar Rejilla"
        ToolTipItem5.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip7.Items.Add(ToolTipTitleItem6)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip7.Items.Add(ToolTipItem5)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem7.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem6.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de la" & _
    "s mismas a su estado Original"
        SuperToolTip8.Items.Add(ToolTipTitleItem7)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip8.Items.Add(ToolTipItem6)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem8.Text = "Agrupar Celdas"
        ToolTipItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem7.Text = "Combina las Celdas de igual Valor"
        SuperToolTip9.Items.Add(ToolTipTitleItem8)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip9.Items.Add(ToolTipItem7)
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        ToolTipTitleItem9.Text = "Quitar Filtros"
        ToolTipItem8.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem8.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip10.Items.Add(ToolTipTitleItem9)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip10.Items.Add(ToolTipItem8)
        Me.ctlBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.Never
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar.TabIndex = 2243
        '
        'NavigationFrame1
        '
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage1)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage2)
        Me.NavigationFrame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationFrame1.Location = New System.Drawing.Point(20, 149)
        Me.NavigationFrame1.Name = "NavigationFrame1"
        Me.NavigationFrame1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2})
        Me.NavigationFrame1.SelectedPage = Me.NavigationPage1
        Me.NavigationFrame1.Size = New System.Drawing.Size(1729, 647)
        Me.NavigationFrame1.TabIndex = 1738
        Me.NavigationFrame1.Text = "NavigationFrame1"
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.grdCategorias)
        Me.NavigationPage1.Controls.Add(Me.PanelControl1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1729, 647)
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.grdHucha)
        Me.NavigationPage2.Controls.Add(Me.PanelControl2)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1729, 647)
        '
        'grdHucha
        '
        Me.grdHucha.AllowDrop = True
        Me.grdHucha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdHucha.Location = New System.Drawing.Point(0, 40)
        Me.grdHucha.MainView = Me.grdHuchaView
        Me.grdHucha.Name = "grdHucha"
        Me.grdHucha.Size = New System.Drawing.Size(1729, 607)
        Me.grdHucha.TabIndex = 1737
        Me.grdHucha.UseEmbeddedNavigator = True
        Me.grdHucha.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdHuchaView})
        Me.grdHucha.Visible = False
        '
        'grdHuchaView
        '
        Me.grdHuchaView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdHuchaBand})
        Me.grdHuchaView.GridControl = Me.grdHucha
        Me.grdHuchaView.Name = "grdHuchaView"
        Me.grdHuchaView.OptionsBehavior.Editable = False
        Me.grdHuchaView.OptionsFind.FindDelay = 100
        Me.grdHuchaView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdHuchaView.OptionsSelection.MultiSelect = True
        Me.grdHuchaView.OptionsView.ShowGroupPanel = False
        '
        'grdHuchaBand
        '
        Me.grdHuchaBand.Name = "grdHuchaBand"
        Me.grdHuchaBand.VisibleIndex = 0
        Me.grdHuchaBand.Width = 75
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.CtlBuscarGrid1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1729, 40)
        Me.PanelControl2.TabIndex = 1738
        '
        'CtlBuscarGrid1
        '
        Me.CtlBuscarGrid1.Location = New System.Drawing.Point(35, 6)
        Me.CtlBuscarGrid1.Name = "CtlBuscarGrid1"
        Me.CtlBuscarGrid1.Properties.AutoHeight = False
        EditorButtonImageOptions7.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions7.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem10.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem10.Text = "Activar Filtros"
        ToolTipItem9.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip11.Items.Add(ToolTipTitleItem10)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip11.Items.Add(ToolTipItem9)
        EditorButtonImageOptions8.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions8.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem11.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem11.Text = "Exportar a Excel"
        ToolTipItem10.Text = "Exporta la Rejilla a Excel"
        SuperToolTip12.Items.Add(ToolTipTitleItem11)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip12.Items.Add(ToolTipItem10)
        EditorButtonImageOptions9.ImageUri.Uri = "Save"
        EditorButtonImageOptions9.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem12.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem12.Text = "Guardar Rejilla"
        ToolTipItem11.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip13.Items.Add(ToolTipTitleItem12)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip13.Items.Add(ToolTipItem11)
        EditorButtonImageOptions10.SvgImage = CType(resources.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions10.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem13.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem13.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem12.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de la" & _
    "s mismas a su estado Original"
        SuperToolTip14.Items.Add(ToolTipTitleItem13)
        SuperToolTip14.Items.Add(ToolTipSeparatorItem13)
        SuperToolTip14.Items.Add(ToolTipItem12)
        EditorButtonImageOptions11.SvgImage = CType(resources.GetObject("EditorButtonImageOptions11.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions11.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem14.Text = "Agrupar Celdas"
        ToolTipItem13.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem13.Text = "Combina las Celdas de igual Valor"
        SuperToolTip15.Items.Add(ToolTipTitleItem14)
        SuperToolTip15.Items.Add(ToolTipSeparatorItem14)
        SuperToolTip15.Items.Add(ToolTipItem13)
        EditorButtonImageOptions12.Image = CType(resources.GetObject("EditorButtonImageOptions12.Image"), System.Drawing.Image)
        ToolTipTitleItem15.Text = "Quitar Filtros"
        ToolTipItem14.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem14.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip16.Items.Add(ToolTipTitleItem15)
        SuperToolTip16.Items.Add(ToolTipSeparatorItem15)
        SuperToolTip16.Items.Add(ToolTipItem14)
        Me.CtlBuscarGrid1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, SuperToolTip13, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, SuperToolTip14, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, SuperToolTip15, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, SuperToolTip16, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CtlBuscarGrid1.Properties.FindDelay = 100
        Me.CtlBuscarGrid1.Properties.NullValuePrompt = "Buscar..."
        Me.CtlBuscarGrid1.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.Never
        Me.CtlBuscarGrid1.Properties.ShowSearchButton = False
        Me.CtlBuscarGrid1.Size = New System.Drawing.Size(260, 26)
        Me.CtlBuscarGrid1.TabIndex = 2243
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.Location = New System.Drawing.Point(20, 796)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1729, 20)
        Me.LabelControl1.TabIndex = 1752
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl9.Location = New System.Drawing.Point(0, 64)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(20, 752)
        Me.LabelControl9.TabIndex = 1750
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl10.Location = New System.Drawing.Point(1749, 64)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(20, 752)
        Me.LabelControl10.TabIndex = 1751
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.LabelControl17)
        Me.PanelControl3.Controls.Add(Me.LabelControl38)
        Me.PanelControl3.Controls.Add(Me.LabelControl11)
        Me.PanelControl3.Controls.Add(Me.LabelControl30)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1769, 64)
        Me.PanelControl3.TabIndex = 1749
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Location = New System.Drawing.Point(36, 12)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(295, 36)
        Me.LabelControl17.TabIndex = 1793
        Me.LabelControl17.Text = "CATEGORÍAS"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1769, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl11.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(1769, 1)
        Me.LabelControl11.TabIndex = 1698
        Me.LabelControl11.Tag = ""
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
        'frmCategorias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1769, 816)
        Me.Controls.Add(Me.NavigationFrame1)
        Me.Controls.Add(Me.PanelControl18)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.PanelControl3)
        Me.Name = "frmCategorias"
        Me.Text = "Categorías"
        CType(Me.grdCategorias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCategoriasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl18.ResumeLayout(False)
        Me.PanelControl18.PerformLayout()
        CType(Me.cboCategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMediosHumanos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorGastos2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorGastos1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrame1.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.grdHucha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdHuchaView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.CtlBuscarGrid1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdCategorias As DevExpress.XtraGrid.GridControl
#Disable Warning IDE1006 ' Estilos de nombres
    Public WithEvents grdCategoriasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
#Enable Warning IDE1006 ' Estilos de nombres
    Friend WithEvents PanelControl18 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl84 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPrecio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl62 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtPorGastos2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtPorGastos1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueRef As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueRefView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl91 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtImporte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdCategoriasBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Private WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkMediosHumanos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdCrear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboCategoria As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmdHucha As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents NavigationFrame1 As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents grdHucha As DevExpress.XtraGrid.GridControl
#Disable Warning IDE1006 ' Estilos de nombres
    Public WithEvents grdHuchaView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
#Enable Warning IDE1006 ' Estilos de nombres
    Friend WithEvents grdHuchaBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdCateg As DevExpress.XtraEditors.SimpleButton
    Public WithEvents ctlBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents slueNombre As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueViewNombre As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents CtlBuscarGrid1 As DevExpress.XtraEditors.SearchControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
End Class
