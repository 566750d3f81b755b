<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDatosEconomicosCRM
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDatosEconomicosCRM))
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
        Dim ChartTitle1 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim ChartTitle2 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Me.GridPrevision = New DevExpress.XtraGrid.GridControl()
        Me.GridPrevisionView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dtAFecha = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.dtDeFecha = New DevExpress.XtraEditors.DateEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ctlBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporteSelec = New DevExpress.XtraEditors.TextEdit()
        Me.grdEtapas = New DevExpress.XtraGrid.GridControl()
        Me.grdEtapasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdEtapasBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCargar = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelRejilla = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.CtlResumenGastosCRM1 = New ctlResumenGastosCRM()
        Me.PanelGrafico = New DevExpress.XtraEditors.PanelControl()
        Me.TabPane = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabGrafico = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdExportarGraficoxls = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdExportarGrafico = New DevExpress.XtraEditors.SimpleButton()
        Me.TabResumen = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.rgGrafico = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl = New DevExpress.XtraEditors.PanelControl()
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblNombreVentana = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GridPrevision, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPrevisionView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteSelec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEtapas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEtapasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelRejilla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRejilla.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.PanelGrafico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGrafico.SuspendLayout()
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane.SuspendLayout()
        Me.TabGrafico.SuspendLayout()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.TabResumen.SuspendLayout()
        CType(Me.rgGrafico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl.SuspendLayout()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridPrevision
        '
        Me.GridPrevision.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPrevision.Location = New System.Drawing.Point(2, 42)
        Me.GridPrevision.MainView = Me.GridPrevisionView
        Me.GridPrevision.Name = "GridPrevision"
        Me.GridPrevision.Size = New System.Drawing.Size(663, 774)
        Me.GridPrevision.TabIndex = 1731
        Me.GridPrevision.UseEmbeddedNavigator = True
        Me.GridPrevision.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridPrevisionView})
        '
        'GridPrevisionView
        '
        Me.GridPrevisionView.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridPrevisionView.Appearance.Preview.Options.UseImage = True
        Me.GridPrevisionView.GridControl = Me.GridPrevision
        Me.GridPrevisionView.Name = "GridPrevisionView"
        Me.GridPrevisionView.OptionsBehavior.Editable = False
        Me.GridPrevisionView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.GridPrevisionView.OptionsFind.FindDelay = 100
        Me.GridPrevisionView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(13, 225)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl2.TabIndex = 1723
        Me.LabelControl2.Text = "De Fecha"
        '
        'dtAFecha
        '
        Me.dtAFecha.EditValue = Nothing
        Me.dtAFecha.Location = New System.Drawing.Point(81, 247)
        Me.dtAFecha.Name = "dtAFecha"
        Me.dtAFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtAFecha.Properties.Appearance.Options.UseFont = True
        Me.dtAFecha.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.dtAFecha.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.dtAFecha.Properties.AutoHeight = False
        Me.dtAFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAFecha.Size = New System.Drawing.Size(83, 23)
        Me.dtAFecha.TabIndex = 1726
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(13, 251)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl3.TabIndex = 1725
        Me.LabelControl3.Text = "A Fecha"
        '
        'dtDeFecha
        '
        Me.dtDeFecha.EditValue = Nothing
        Me.dtDeFecha.Location = New System.Drawing.Point(81, 221)
        Me.dtDeFecha.Name = "dtDeFecha"
        Me.dtDeFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDeFecha.Properties.Appearance.Options.UseFont = True
        Me.dtDeFecha.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.dtDeFecha.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.dtDeFecha.Properties.AutoHeight = False
        Me.dtDeFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDeFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDeFecha.Size = New System.Drawing.Size(83, 23)
        Me.dtDeFecha.TabIndex = 1724
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.ctlBuscar)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(663, 40)
        Me.PanelControl1.TabIndex = 1733
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Client = Me.GridPrevision
        Me.ctlBuscar.Location = New System.Drawing.Point(26, 7)
        Me.ctlBuscar.Name = "ctlBuscar"
        Me.ctlBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlBuscar.Properties.Appearance.Options.UseFont = True
        Me.ctlBuscar.Properties.AutoHeight = False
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
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado " &
    "Original"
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
        Me.ctlBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlBuscar.Properties.Client = Me.GridPrevision
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar.TabIndex = 2243
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.Location = New System.Drawing.Point(350, 9)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(160, 19)
        Me.LabelControl9.TabIndex = 1615
        Me.LabelControl9.Text = "Importe Seleccionado:"
        '
        'txtImporteSelec
        '
        Me.txtImporteSelec.EditValue = 0.0R
        Me.txtImporteSelec.Enabled = False
        Me.txtImporteSelec.EnterMoveNextControl = True
        Me.txtImporteSelec.Location = New System.Drawing.Point(525, 7)
        Me.txtImporteSelec.Name = "txtImporteSelec"
        Me.txtImporteSelec.Properties.AccessibleName = "Importe"
        Me.txtImporteSelec.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteSelec.Properties.Appearance.Options.UseFont = True
        Me.txtImporteSelec.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteSelec.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteSelec.Properties.AutoHeight = False
        Me.txtImporteSelec.Properties.Mask.BeepOnError = True
        Me.txtImporteSelec.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtImporteSelec.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImporteSelec.Properties.MaskSettings.Set("mask", "c")
        Me.txtImporteSelec.Properties.ValidateOnEnterKey = True
        Me.txtImporteSelec.Size = New System.Drawing.Size(116, 23)
        Me.txtImporteSelec.TabIndex = 1614
        Me.txtImporteSelec.Tag = ""
        '
        'grdEtapas
        '
        Me.grdEtapas.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdEtapas.Location = New System.Drawing.Point(3, 325)
        Me.grdEtapas.MainView = Me.grdEtapasView
        Me.grdEtapas.Name = "grdEtapas"
        Me.grdEtapas.Size = New System.Drawing.Size(179, 274)
        Me.grdEtapas.TabIndex = 1730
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
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(32, 294)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(116, 25)
        Me.LabelControl8.TabIndex = 1729
        Me.LabelControl8.Text = "Etapas:"
        '
        'cmdCargar
        '
        Me.cmdCargar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCargar.Appearance.Options.UseFont = True
        Me.cmdCargar.Appearance.Options.UseTextOptions = True
        Me.cmdCargar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdCargar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdCargar.ImageOptions.SvgImage = CType(resources.GetObject("cmdCargar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCargar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCargar.Location = New System.Drawing.Point(13, 739)
        Me.cmdCargar.Name = "cmdCargar"
        Me.cmdCargar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCargar.Size = New System.Drawing.Size(126, 45)
        Me.cmdCargar.TabIndex = 1728
        Me.cmdCargar.Text = "Aplicar Filtro"
        '
        'PanelRejilla
        '
        Me.PanelRejilla.Controls.Add(Me.GridPrevision)
        Me.PanelRejilla.Controls.Add(Me.PanelControl6)
        Me.PanelRejilla.Controls.Add(Me.PanelControl1)
        Me.PanelRejilla.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelRejilla.Location = New System.Drawing.Point(226, 64)
        Me.PanelRejilla.Name = "PanelRejilla"
        Me.PanelRejilla.Size = New System.Drawing.Size(667, 853)
        Me.PanelRejilla.TabIndex = 1735
        Me.PanelRejilla.Visible = False
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.LabelControl9)
        Me.PanelControl6.Controls.Add(Me.LabelControl11)
        Me.PanelControl6.Controls.Add(Me.txtImporteSelec)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl6.Location = New System.Drawing.Point(2, 816)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(663, 35)
        Me.PanelControl6.TabIndex = 1744
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl11.TabIndex = 1394
        '
        'CtlResumenGastosCRM1
        '
        Me.CtlResumenGastosCRM1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlResumenGastosCRM1.Location = New System.Drawing.Point(0, 0)
        Me.CtlResumenGastosCRM1.Name = "CtlResumenGastosCRM1"
        Me.CtlResumenGastosCRM1.Size = New System.Drawing.Size(802, 814)
        Me.CtlResumenGastosCRM1.TabIndex = 1746
        '
        'PanelGrafico
        '
        Me.PanelGrafico.Controls.Add(Me.TabPane)
        Me.PanelGrafico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGrafico.Location = New System.Drawing.Point(913, 64)
        Me.PanelGrafico.Name = "PanelGrafico"
        Me.PanelGrafico.Size = New System.Drawing.Size(806, 853)
        Me.PanelGrafico.TabIndex = 1736
        Me.PanelGrafico.Visible = False
        '
        'TabPane
        '
        Me.TabPane.Controls.Add(Me.TabGrafico)
        Me.TabPane.Controls.Add(Me.TabResumen)
        Me.TabPane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPane.Location = New System.Drawing.Point(2, 2)
        Me.TabPane.Name = "TabPane"
        Me.TabPane.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPane.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabGrafico, Me.TabResumen})
        Me.TabPane.RegularSize = New System.Drawing.Size(802, 849)
        Me.TabPane.SelectedPage = Me.TabGrafico
        Me.TabPane.Size = New System.Drawing.Size(802, 849)
        Me.TabPane.TabIndex = 1747
        Me.TabPane.Text = "TabPane2"
        '
        'TabGrafico
        '
        Me.TabGrafico.Caption = "Gráfico"
        Me.TabGrafico.Controls.Add(Me.ChartControl1)
        Me.TabGrafico.Controls.Add(Me.PanelControl4)
        Me.TabGrafico.ImageOptions.SvgImage = CType(resources.GetObject("TabGrafico.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabGrafico.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabGrafico.Name = "TabGrafico"
        Me.TabGrafico.Size = New System.Drawing.Size(802, 814)
        '
        'ChartControl1
        '
        Me.ChartControl1.BorderOptions.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartControl1.Legend.MarkerMode = DevExpress.XtraCharts.LegendMarkerMode.CheckBox
        Me.ChartControl1.Legend.Name = "Default Legend"
        Me.ChartControl1.Legend.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartControl1.Location = New System.Drawing.Point(0, 41)
        Me.ChartControl1.Name = "ChartControl1"
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.ChartControl1.Size = New System.Drawing.Size(802, 773)
        Me.ChartControl1.TabIndex = 1746
        ChartTitle1.Alignment = System.Drawing.StringAlignment.Near
        ChartTitle1.Dock = DevExpress.XtraCharts.ChartTitleDockStyle.Bottom
        ChartTitle1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartTitle1.Text = "IMPORTE"
        ChartTitle1.TextColor = System.Drawing.Color.DimGray
        ChartTitle1.Visibility = DevExpress.Utils.DefaultBoolean.[True]
        ChartTitle2.Alignment = System.Drawing.StringAlignment.Near
        ChartTitle2.Text = "ETAPAS"
        ChartTitle2.TextColor = System.Drawing.Color.DimGray
        ChartTitle2.Visibility = DevExpress.Utils.DefaultBoolean.[True]
        Me.ChartControl1.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle1, ChartTitle2})
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.cmdExportarGraficoxls)
        Me.PanelControl4.Controls.Add(Me.cmdExportarGrafico)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(802, 41)
        Me.PanelControl4.TabIndex = 1735
        '
        'cmdExportarGraficoxls
        '
        Me.cmdExportarGraficoxls.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExportarGraficoxls.Appearance.Options.UseFont = True
        Me.cmdExportarGraficoxls.Appearance.Options.UseTextOptions = True
        Me.cmdExportarGraficoxls.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdExportarGraficoxls.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdExportarGraficoxls.ImageOptions.Image = CType(resources.GetObject("cmdExportarGraficoxls.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExportarGraficoxls.Location = New System.Drawing.Point(182, 6)
        Me.cmdExportarGraficoxls.Name = "cmdExportarGraficoxls"
        Me.cmdExportarGraficoxls.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdExportarGraficoxls.Size = New System.Drawing.Size(164, 30)
        Me.cmdExportarGraficoxls.TabIndex = 1732
        Me.cmdExportarGraficoxls.Text = "Exportar Gráfico a XLSX"
        '
        'cmdExportarGrafico
        '
        Me.cmdExportarGrafico.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExportarGrafico.Appearance.Options.UseFont = True
        Me.cmdExportarGrafico.Appearance.Options.UseTextOptions = True
        Me.cmdExportarGrafico.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdExportarGrafico.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdExportarGrafico.ImageOptions.Image = CType(resources.GetObject("cmdExportarGrafico.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdExportarGrafico.Location = New System.Drawing.Point(6, 6)
        Me.cmdExportarGrafico.Name = "cmdExportarGrafico"
        Me.cmdExportarGrafico.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdExportarGrafico.Size = New System.Drawing.Size(170, 30)
        Me.cmdExportarGrafico.TabIndex = 1731
        Me.cmdExportarGrafico.Text = "Exportar Gráfico a PDF"
        '
        'TabResumen
        '
        Me.TabResumen.Caption = "Resumen"
        Me.TabResumen.Controls.Add(Me.CtlResumenGastosCRM1)
        Me.TabResumen.ImageOptions.SvgImage = CType(resources.GetObject("TabResumen.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabResumen.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabResumen.Name = "TabResumen"
        Me.TabResumen.Size = New System.Drawing.Size(802, 814)
        '
        'rgGrafico
        '
        Me.rgGrafico.Location = New System.Drawing.Point(11, 636)
        Me.rgGrafico.Name = "rgGrafico"
        Me.rgGrafico.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rgGrafico.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rgGrafico.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgGrafico.Properties.Appearance.Options.UseBackColor = True
        Me.rgGrafico.Properties.Appearance.Options.UseBorderColor = True
        Me.rgGrafico.Properties.Appearance.Options.UseFont = True
        Me.rgGrafico.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgGrafico.Properties.Columns = 1
        Me.rgGrafico.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.rgGrafico.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Mensual"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Anual"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Diaria")})
        Me.rgGrafico.Size = New System.Drawing.Size(170, 77)
        Me.rgGrafico.TabIndex = 1612
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(32, 605)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(116, 25)
        Me.LabelControl4.TabIndex = 1724
        Me.LabelControl4.Text = "Mostrar Vista: "
        '
        'PanelControl
        '
        Me.PanelControl.Controls.Add(Me.cmdCargar)
        Me.PanelControl.Controls.Add(Me.grdEtapas)
        Me.PanelControl.Controls.Add(Me.LabelControl8)
        Me.PanelControl.Controls.Add(Me.rgGrafico)
        Me.PanelControl.Controls.Add(Me.RadioGroup1)
        Me.PanelControl.Controls.Add(Me.LabelControl4)
        Me.PanelControl.Controls.Add(Me.LabelControl5)
        Me.PanelControl.Controls.Add(Me.LabelControl2)
        Me.PanelControl.Controls.Add(Me.dtAFecha)
        Me.PanelControl.Controls.Add(Me.dtDeFecha)
        Me.PanelControl.Controls.Add(Me.LabelControl3)
        Me.PanelControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl.Location = New System.Drawing.Point(20, 0)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(186, 937)
        Me.PanelControl.TabIndex = 1738
        '
        'RadioGroup1
        '
        Me.RadioGroup1.Location = New System.Drawing.Point(11, 57)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGroup1.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RadioGroup1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroup1.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroup1.Properties.Appearance.Options.UseBorderColor = True
        Me.RadioGroup1.Properties.Appearance.Options.UseFont = True
        Me.RadioGroup1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroup1.Properties.Columns = 1
        Me.RadioGroup1.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Presupuestos"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Pedidos"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Albaranes"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Facturas")})
        Me.RadioGroup1.Size = New System.Drawing.Size(109, 135)
        Me.RadioGroup1.TabIndex = 1736
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(13, 17)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(89, 34)
        Me.LabelControl5.TabIndex = 1735
        Me.LabelControl5.Text = "Documentos: "
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl6.Location = New System.Drawing.Point(206, 917)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(1513, 20)
        Me.LabelControl6.TabIndex = 1752
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(20, 937)
        Me.LabelControl7.TabIndex = 1750
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl10.Location = New System.Drawing.Point(1719, 64)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(20, 873)
        Me.LabelControl10.TabIndex = 1751
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.lblNombreVentana)
        Me.PanelControl2.Controls.Add(Me.LabelControl38)
        Me.PanelControl2.Controls.Add(Me.LabelControl12)
        Me.PanelControl2.Controls.Add(Me.LabelControl30)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(206, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1533, 64)
        Me.PanelControl2.TabIndex = 1749
        '
        'lblNombreVentana
        '
        Me.lblNombreVentana.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNombreVentana.Appearance.Options.UseFont = True
        Me.lblNombreVentana.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblNombreVentana.Location = New System.Drawing.Point(36, 12)
        Me.lblNombreVentana.Name = "lblNombreVentana"
        Me.lblNombreVentana.Size = New System.Drawing.Size(1120, 36)
        Me.lblNombreVentana.TabIndex = 1793
        Me.lblNombreVentana.Text = "DATOS ECONÓMICOS"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1533, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl12.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(1533, 1)
        Me.LabelControl12.TabIndex = 1698
        Me.LabelControl12.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl1.Location = New System.Drawing.Point(206, 64)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(20, 853)
        Me.LabelControl1.TabIndex = 1753
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl13.Appearance.Options.UseBackColor = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl13.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl13.Location = New System.Drawing.Point(893, 64)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(20, 853)
        Me.LabelControl13.TabIndex = 1754
        '
        'frmDatosEconomicosCRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1739, 937)
        Me.Controls.Add(Me.PanelGrafico)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.PanelRejilla)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl)
        Me.Controls.Add(Me.LabelControl7)
        Me.Name = "frmDatosEconomicosCRM"
        Me.Text = "Datos Económicos"
        CType(Me.GridPrevision, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPrevisionView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ctlBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteSelec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEtapas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEtapasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelRejilla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRejilla.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.PanelGrafico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGrafico.ResumeLayout(False)
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane.ResumeLayout(False)
        Me.TabGrafico.ResumeLayout(False)
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.TabResumen.ResumeLayout(False)
        CType(Me.rgGrafico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl.ResumeLayout(False)
        Me.PanelControl.PerformLayout()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridPrevision As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridPrevisionView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtAFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtDeFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdCargar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelRejilla As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelGrafico As DevExpress.XtraEditors.PanelControl
    Friend WithEvents rgGrafico As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdEtapas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdEtapasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdEtapasBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdExportarGrafico As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdExportarGraficoxls As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtImporteSelec As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Public WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CtlResumenGastosCRM1 As ctlResumenGastosCRM
    Friend WithEvents TabPane As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabGrafico As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabResumen As DevExpress.XtraBars.Navigation.TabNavigationPage
    Public WithEvents ctlBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblNombreVentana As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
End Class
