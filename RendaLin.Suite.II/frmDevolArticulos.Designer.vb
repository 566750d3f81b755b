<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDevolArticulos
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
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDevolArticulos))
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
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grdDevolucionesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdDevolucionesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdLineas = New DevExpress.XtraGrid.GridControl()
        Me.grdLineasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdLineasBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl = New DevExpress.XtraEditors.PanelControl()
        Me.chkEnviaAgendaPenDev = New DevExpress.XtraEditors.CheckEdit()
        Me.lblNumOrden = New DevExpress.XtraEditors.LabelControl()
        Me.CtlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.TileNavPane5 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdDevolucionTotal = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdImprimirTodo = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdImprimirPorDia = New DevExpress.XtraBars.Navigation.NavButton()
        Me.txtIncidencias = New DevExpress.XtraEditors.MemoEdit()
        Me.slueUsuarioRecepciona = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelAceptar = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl78 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCantidadADevolver = New DevExpress.XtraEditors.TextEdit()
        Me.cmdDevolParcial = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl84 = New DevExpress.XtraEditors.LabelControl()
        Me.chkReparacion = New DevExpress.XtraEditors.CheckEdit()
        Me.dtFechaDevolucion = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl64 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl72 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNombreDevuelve = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl17 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl82 = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfoDev = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdDevolucionesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLineas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLineasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl.SuspendLayout()
        CType(Me.chkEnviaAgendaPenDev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CtlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIncidencias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuarioRecepciona.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelAceptar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAceptar.SuspendLayout()
        CType(Me.txtCantidadADevolver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReparacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevolucion.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevolucion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreDevuelve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl17.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdDevolucionesView
        '
        Me.grdDevolucionesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdDevolucionesBand})
        Me.grdDevolucionesView.GridControl = Me.grdLineas
        Me.grdDevolucionesView.Name = "grdDevolucionesView"
        Me.grdDevolucionesView.OptionsFind.FindDelay = 100
        Me.grdDevolucionesView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdDevolucionesView.OptionsView.ShowGroupPanel = False
        '
        'grdDevolucionesBand
        '
        Me.grdDevolucionesBand.Caption = "gridBand1"
        Me.grdDevolucionesBand.Name = "grdDevolucionesBand"
        Me.grdDevolucionesBand.VisibleIndex = 0
        '
        'grdLineas
        '
        Me.grdLineas.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode2.LevelTemplate = Me.grdDevolucionesView
        GridLevelNode2.RelationName = "Level1"
        Me.grdLineas.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2})
        Me.grdLineas.Location = New System.Drawing.Point(22, 180)
        Me.grdLineas.MainView = Me.grdLineasView
        Me.grdLineas.Name = "grdLineas"
        Me.grdLineas.Size = New System.Drawing.Size(1852, 786)
        Me.grdLineas.TabIndex = 1722
        Me.grdLineas.UseEmbeddedNavigator = True
        Me.grdLineas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdLineasView, Me.grdDevolucionesView})
        '
        'grdLineasView
        '
        Me.grdLineasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdLineasBand})
        Me.grdLineasView.GridControl = Me.grdLineas
        Me.grdLineasView.Name = "grdLineasView"
        Me.grdLineasView.OptionsBehavior.Editable = False
        Me.grdLineasView.OptionsFind.FindDelay = 100
        Me.grdLineasView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdLineasView.OptionsSelection.MultiSelect = True
        Me.grdLineasView.OptionsView.ShowGroupPanel = False
        '
        'grdLineasBand
        '
        Me.grdLineasBand.Name = "grdLineasBand"
        Me.grdLineasBand.VisibleIndex = 0
        Me.grdLineasBand.Width = 75
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grdLineas)
        Me.PanelControl1.Controls.Add(Me.PanelControl)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.PanelControl17)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1896, 988)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl
        '
        Me.PanelControl.Controls.Add(Me.chkEnviaAgendaPenDev)
        Me.PanelControl.Controls.Add(Me.lblNumOrden)
        Me.PanelControl.Controls.Add(Me.CtlBuscar)
        Me.PanelControl.Controls.Add(Me.TileNavPane5)
        Me.PanelControl.Controls.Add(Me.txtIncidencias)
        Me.PanelControl.Controls.Add(Me.slueUsuarioRecepciona)
        Me.PanelControl.Controls.Add(Me.PanelAceptar)
        Me.PanelControl.Controls.Add(Me.LabelControl58)
        Me.PanelControl.Controls.Add(Me.LabelControl84)
        Me.PanelControl.Controls.Add(Me.chkReparacion)
        Me.PanelControl.Controls.Add(Me.dtFechaDevolucion)
        Me.PanelControl.Controls.Add(Me.LabelControl64)
        Me.PanelControl.Controls.Add(Me.LabelControl72)
        Me.PanelControl.Controls.Add(Me.txtNombreDevuelve)
        Me.PanelControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl.Location = New System.Drawing.Point(22, 49)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(1852, 131)
        Me.PanelControl.TabIndex = 1723
        '
        'chkEnviaAgendaPenDev
        '
        Me.chkEnviaAgendaPenDev.EnterMoveNextControl = True
        Me.chkEnviaAgendaPenDev.Location = New System.Drawing.Point(737, 66)
        Me.chkEnviaAgendaPenDev.Name = "chkEnviaAgendaPenDev"
        Me.chkEnviaAgendaPenDev.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnviaAgendaPenDev.Properties.Appearance.Options.UseFont = True
        Me.chkEnviaAgendaPenDev.Properties.Appearance.Options.UseTextOptions = True
        Me.chkEnviaAgendaPenDev.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkEnviaAgendaPenDev.Properties.AutoHeight = False
        Me.chkEnviaAgendaPenDev.Properties.Caption = "Enviar a Agenda de Pérdidas"
        Me.chkEnviaAgendaPenDev.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle3
        Me.chkEnviaAgendaPenDev.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkEnviaAgendaPenDev.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkEnviaAgendaPenDev.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkEnviaAgendaPenDev.Size = New System.Drawing.Size(193, 28)
        Me.chkEnviaAgendaPenDev.TabIndex = 1579
        '
        'lblNumOrden
        '
        Me.lblNumOrden.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.lblNumOrden.Appearance.Options.UseFont = True
        Me.lblNumOrden.Appearance.Options.UseForeColor = True
        Me.lblNumOrden.Appearance.Options.UseTextOptions = True
        Me.lblNumOrden.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblNumOrden.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblNumOrden.Location = New System.Drawing.Point(1212, 26)
        Me.lblNumOrden.Name = "lblNumOrden"
        Me.lblNumOrden.Size = New System.Drawing.Size(0, 13)
        Me.lblNumOrden.TabIndex = 1705
        '
        'CtlBuscar
        '
        Me.CtlBuscar.Client = Me.grdLineas
        Me.CtlBuscar.Location = New System.Drawing.Point(25, 100)
        Me.CtlBuscar.Name = "CtlBuscar"
        Me.CtlBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtlBuscar.Properties.Appearance.Options.UseFont = True
        Me.CtlBuscar.Properties.AutoHeight = False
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
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mism" & _
    "as a su estado Original"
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
        Me.CtlBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CtlBuscar.Properties.Client = Me.grdLineas
        Me.CtlBuscar.Properties.FindDelay = 100
        Me.CtlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.CtlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoHighlight
        Me.CtlBuscar.Properties.ShowSearchButton = False
        Me.CtlBuscar.Size = New System.Drawing.Size(260, 26)
        Me.CtlBuscar.TabIndex = 2241
        '
        'TileNavPane5
        '
        Me.TileNavPane5.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TileNavPane5.Buttons.Add(Me.cmdDevolucionTotal)
        Me.TileNavPane5.Buttons.Add(Me.cmdImprimirTodo)
        Me.TileNavPane5.Buttons.Add(Me.cmdImprimirPorDia)
        '
        '
        '
        Me.TileNavPane5.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane5.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane5.Location = New System.Drawing.Point(828, 6)
        Me.TileNavPane5.Name = "TileNavPane5"
        Me.TileNavPane5.Size = New System.Drawing.Size(757, 37)
        Me.TileNavPane5.TabIndex = 2242
        Me.TileNavPane5.Text = "1"
        '
        'cmdDevolucionTotal
        '
        Me.cmdDevolucionTotal.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.cmdDevolucionTotal.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDevolucionTotal.Appearance.Options.UseFont = True
        Me.cmdDevolucionTotal.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdDevolucionTotal.AppearanceDisabled.Options.UseFont = True
        Me.cmdDevolucionTotal.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdDevolucionTotal.AppearanceHovered.Options.UseFont = True
        Me.cmdDevolucionTotal.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdDevolucionTotal.AppearanceSelected.Options.UseFont = True
        Me.cmdDevolucionTotal.Caption = "Devolver Material Seleccionado"
        Me.cmdDevolucionTotal.ImageOptions.SvgImage = CType(resources.GetObject("cmdDevolucionTotal.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdDevolucionTotal.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdDevolucionTotal.Name = "cmdDevolucionTotal"
        Me.cmdDevolucionTotal.Padding = New System.Windows.Forms.Padding(9)
        ToolTipTitleItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem7.Text = "Acción:"
        ToolTipItem7.Text = "Realiza la Devolución Total de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todo el Material Selecciona" & _
    "do"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.cmdDevolucionTotal.SuperTip = SuperToolTip7
        Me.cmdDevolucionTotal.Visible = False
        '
        'cmdImprimirTodo
        '
        Me.cmdImprimirTodo.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.cmdImprimirTodo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImprimirTodo.Appearance.Options.UseFont = True
        Me.cmdImprimirTodo.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdImprimirTodo.AppearanceDisabled.Options.UseFont = True
        Me.cmdImprimirTodo.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdImprimirTodo.AppearanceHovered.Options.UseFont = True
        Me.cmdImprimirTodo.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdImprimirTodo.AppearanceSelected.Options.UseFont = True
        Me.cmdImprimirTodo.Caption = "Imprimir Devoluciones"
        Me.cmdImprimirTodo.ImageOptions.SvgImage = CType(resources.GetObject("cmdImprimirTodo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdImprimirTodo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdImprimirTodo.Name = "cmdImprimirTodo"
        Me.cmdImprimirTodo.Padding = New System.Windows.Forms.Padding(9)
        '
        'cmdImprimirPorDia
        '
        Me.cmdImprimirPorDia.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.cmdImprimirPorDia.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImprimirPorDia.Appearance.Options.UseFont = True
        Me.cmdImprimirPorDia.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdImprimirPorDia.AppearanceDisabled.Options.UseFont = True
        Me.cmdImprimirPorDia.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdImprimirPorDia.AppearanceHovered.Options.UseFont = True
        Me.cmdImprimirPorDia.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdImprimirPorDia.AppearanceSelected.Options.UseFont = True
        Me.cmdImprimirPorDia.Caption = "Imprimir por Fecha de Devolución"
        Me.cmdImprimirPorDia.ImageOptions.SvgImage = CType(resources.GetObject("cmdImprimirPorDia.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdImprimirPorDia.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdImprimirPorDia.Name = "cmdImprimirPorDia"
        Me.cmdImprimirPorDia.Padding = New System.Windows.Forms.Padding(9)
        '
        'txtIncidencias
        '
        Me.txtIncidencias.EditValue = ""
        Me.txtIncidencias.Location = New System.Drawing.Point(25, 65)
        Me.txtIncidencias.Name = "txtIncidencias"
        Me.txtIncidencias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIncidencias.Properties.Appearance.Options.UseFont = True
        Me.txtIncidencias.Size = New System.Drawing.Size(486, 29)
        Me.txtIncidencias.TabIndex = 3
        '
        'slueUsuarioRecepciona
        '
        Me.slueUsuarioRecepciona.EditValue = " "
        Me.slueUsuarioRecepciona.Location = New System.Drawing.Point(320, 21)
        Me.slueUsuarioRecepciona.Name = "slueUsuarioRecepciona"
        Me.slueUsuarioRecepciona.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueUsuarioRecepciona.Properties.Appearance.Options.UseFont = True
        Me.slueUsuarioRecepciona.Properties.AutoHeight = False
        Me.slueUsuarioRecepciona.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueUsuarioRecepciona.Properties.NullText = ""
        Me.slueUsuarioRecepciona.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuarioRecepciona.Size = New System.Drawing.Size(191, 23)
        Me.slueUsuarioRecepciona.TabIndex = 1596
        '
        'slueUsuarioView
        '
        Me.slueUsuarioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueUsuarioView.Name = "slueUsuarioView"
        Me.slueUsuarioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueUsuarioView.OptionsView.ShowGroupPanel = False
        '
        'PanelAceptar
        '
        Me.PanelAceptar.Controls.Add(Me.LabelControl78)
        Me.PanelAceptar.Controls.Add(Me.txtCantidadADevolver)
        Me.PanelAceptar.Controls.Add(Me.cmdDevolParcial)
        Me.PanelAceptar.Location = New System.Drawing.Point(1128, 51)
        Me.PanelAceptar.Name = "PanelAceptar"
        Me.PanelAceptar.Size = New System.Drawing.Size(457, 48)
        Me.PanelAceptar.TabIndex = 914
        '
        'LabelControl78
        '
        Me.LabelControl78.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl78.Appearance.Options.UseFont = True
        Me.LabelControl78.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl78.Location = New System.Drawing.Point(3, 27)
        Me.LabelControl78.Name = "LabelControl78"
        Me.LabelControl78.Size = New System.Drawing.Size(109, 15)
        Me.LabelControl78.TabIndex = 7
        Me.LabelControl78.Text = "Cantidad a Devolver:"
        '
        'txtCantidadADevolver
        '
        Me.txtCantidadADevolver.EnterMoveNextControl = True
        Me.txtCantidadADevolver.Location = New System.Drawing.Point(118, 23)
        Me.txtCantidadADevolver.Name = "txtCantidadADevolver"
        Me.txtCantidadADevolver.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidadADevolver.Properties.Appearance.Options.UseFont = True
        Me.txtCantidadADevolver.Properties.AutoHeight = False
        Me.txtCantidadADevolver.Size = New System.Drawing.Size(57, 23)
        Me.txtCantidadADevolver.TabIndex = 18
        '
        'cmdDevolParcial
        '
        Me.cmdDevolParcial.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDevolParcial.Appearance.Options.UseFont = True
        Me.cmdDevolParcial.ImageOptions.SvgImage = CType(resources.GetObject("cmdDevolParcial.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdDevolParcial.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdDevolParcial.Location = New System.Drawing.Point(181, 23)
        Me.cmdDevolParcial.Name = "cmdDevolParcial"
        Me.cmdDevolParcial.Size = New System.Drawing.Size(139, 23)
        Me.cmdDevolParcial.TabIndex = 19
        Me.cmdDevolParcial.Text = "Aceptar Devolución"
        '
        'LabelControl58
        '
        Me.LabelControl58.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl58.Appearance.Options.UseFont = True
        Me.LabelControl58.Location = New System.Drawing.Point(25, 4)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(72, 15)
        Me.LabelControl58.TabIndex = 0
        Me.LabelControl58.Text = "F. Devolución"
        '
        'LabelControl84
        '
        Me.LabelControl84.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl84.Appearance.Options.UseFont = True
        Me.LabelControl84.Location = New System.Drawing.Point(25, 49)
        Me.LabelControl84.Name = "LabelControl84"
        Me.LabelControl84.Size = New System.Drawing.Size(59, 15)
        Me.LabelControl84.TabIndex = 5
        Me.LabelControl84.Text = "Incidencias"
        '
        'chkReparacion
        '
        Me.chkReparacion.EnterMoveNextControl = True
        Me.chkReparacion.Location = New System.Drawing.Point(540, 66)
        Me.chkReparacion.Name = "chkReparacion"
        Me.chkReparacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReparacion.Properties.Appearance.Options.UseFont = True
        Me.chkReparacion.Properties.AutoHeight = False
        Me.chkReparacion.Properties.Caption = "Crear Orden de Reparación"
        Me.chkReparacion.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle3
        Me.chkReparacion.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkReparacion.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkReparacion.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkReparacion.Size = New System.Drawing.Size(182, 28)
        Me.chkReparacion.TabIndex = 4
        '
        'dtFechaDevolucion
        '
        Me.dtFechaDevolucion.EditValue = Nothing
        Me.dtFechaDevolucion.Location = New System.Drawing.Point(25, 21)
        Me.dtFechaDevolucion.Name = "dtFechaDevolucion"
        Me.dtFechaDevolucion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaDevolucion.Properties.Appearance.Options.UseFont = True
        Me.dtFechaDevolucion.Properties.AutoHeight = False
        Me.dtFechaDevolucion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDevolucion.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDevolucion.Size = New System.Drawing.Size(83, 23)
        Me.dtFechaDevolucion.TabIndex = 8
        '
        'LabelControl64
        '
        Me.LabelControl64.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl64.Appearance.Options.UseFont = True
        Me.LabelControl64.Location = New System.Drawing.Point(123, 4)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(117, 15)
        Me.LabelControl64.TabIndex = 1
        Me.LabelControl64.Text = "Material Devuelto por:"
        '
        'LabelControl72
        '
        Me.LabelControl72.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl72.Appearance.Options.UseFont = True
        Me.LabelControl72.Location = New System.Drawing.Point(320, 4)
        Me.LabelControl72.Name = "LabelControl72"
        Me.LabelControl72.Size = New System.Drawing.Size(185, 15)
        Me.LabelControl72.TabIndex = 3
        Me.LabelControl72.Text = "Usuario que Recepciona el Material"
        '
        'txtNombreDevuelve
        '
        Me.txtNombreDevuelve.EnterMoveNextControl = True
        Me.txtNombreDevuelve.Location = New System.Drawing.Point(114, 21)
        Me.txtNombreDevuelve.Name = "txtNombreDevuelve"
        Me.txtNombreDevuelve.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreDevuelve.Properties.Appearance.Options.UseFont = True
        Me.txtNombreDevuelve.Properties.AutoHeight = False
        Me.txtNombreDevuelve.Size = New System.Drawing.Size(200, 23)
        Me.txtNombreDevuelve.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(22, 966)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1852, 20)
        Me.LabelControl4.TabIndex = 1884
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(2, 49)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 937)
        Me.LabelControl5.TabIndex = 1882
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1874, 49)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(20, 937)
        Me.LabelControl6.TabIndex = 1883
        '
        'PanelControl17
        '
        Me.PanelControl17.Controls.Add(Me.LabelControl82)
        Me.PanelControl17.Controls.Add(Me.lblInfoDev)
        Me.PanelControl17.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl17.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl17.Name = "PanelControl17"
        Me.PanelControl17.Size = New System.Drawing.Size(1892, 47)
        Me.PanelControl17.TabIndex = 1724
        '
        'LabelControl82
        '
        Me.LabelControl82.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl82.Appearance.Options.UseBackColor = True
        Me.LabelControl82.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl82.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl82.Name = "LabelControl82"
        Me.LabelControl82.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl82.TabIndex = 1394
        '
        'lblInfoDev
        '
        Me.lblInfoDev.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoDev.Appearance.Options.UseFont = True
        Me.lblInfoDev.Location = New System.Drawing.Point(45, 5)
        Me.lblInfoDev.Name = "lblInfoDev"
        Me.lblInfoDev.Size = New System.Drawing.Size(84, 21)
        Me.lblInfoDev.TabIndex = 4
        Me.lblInfoDev.Text = "Albarán Nº"
        '
        'frmDevolArticulos
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1896, 988)
        Me.Controls.Add(Me.PanelControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.None
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmDevolArticulos.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDevolArticulos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.grdDevolucionesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLineas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLineasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl.ResumeLayout(False)
        Me.PanelControl.PerformLayout()
        CType(Me.chkEnviaAgendaPenDev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CtlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIncidencias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuarioRecepciona.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelAceptar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAceptar.ResumeLayout(False)
        Me.PanelAceptar.PerformLayout()
        CType(Me.txtCantidadADevolver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReparacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevolucion.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevolucion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreDevuelve.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl17.ResumeLayout(False)
        Me.PanelControl17.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl17 As DevExpress.XtraEditors.PanelControl
    Public WithEvents LabelControl82 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfoDev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdLineas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdDevolucionesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdDevolucionesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdLineasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdLineasBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents chkEnviaAgendaPenDev As DevExpress.XtraEditors.CheckEdit
    Public WithEvents CtlBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents txtIncidencias As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PanelAceptar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl78 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCantidadADevolver As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdDevolParcial As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl84 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkReparacion As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblNumOrden As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane5 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdDevolucionTotal As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdImprimirTodo As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdImprimirPorDia As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents slueUsuarioRecepciona As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtFechaDevolucion As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl64 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl72 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNombreDevuelve As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
End Class
