<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSaldoProveedores
    Inherits DevExpress.DXperience.Demos.TutorialControlBase

    'Descartar reemplazos de UserControl invocando a Dispose, para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSaldoProveedores))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim serializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim serializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim serializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim serializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim serializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim serializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim serializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.htmlTemplateForm = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.grdApuntes = New DevExpress.XtraGrid.GridControl()
        Me.grdApuntesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdApuntesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.lblProve = New DevExpress.XtraEditors.LabelControl()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumFactura = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCancelarArti = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAceptarArti = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl77 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporte = New DevExpress.XtraEditors.TextEdit()
        Me.txtNotas = New DevExpress.XtraEditors.MemoEdit()
        Me.svgImages = New DevExpress.Utils.SvgImageCollection(Me.components)
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.htmlTemplateForm.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grdApuntes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdApuntesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumFactura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'htmlTemplateForm
        '
        Me.htmlTemplateForm.Controls.Add(Me.PanelControl1)
        Me.htmlTemplateForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.htmlTemplateForm.HtmlImages = Me.svgImages
        Me.htmlTemplateForm.HtmlTemplate.Styles = resources.GetString("htmlTemplateForm.HtmlTemplate.Styles")
        Me.htmlTemplateForm.HtmlTemplate.Template = resources.GetString("htmlTemplateForm.HtmlTemplate.Template")
        Me.htmlTemplateForm.Location = New System.Drawing.Point(1, 1)
        Me.htmlTemplateForm.Name = "htmlTemplateForm"
        Me.htmlTemplateForm.Size = New System.Drawing.Size(955, 698)
        Me.htmlTemplateForm.TabIndex = 2289
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grdApuntes)
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Location = New System.Drawing.Point(33, 35)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(887, 553)
        Me.PanelControl1.TabIndex = 1
        '
        'grdApuntes
        '
        Me.grdApuntes.Location = New System.Drawing.Point(0, 199)
        Me.grdApuntes.MainView = Me.grdApuntesView
        Me.grdApuntes.Name = "grdApuntes"
        Me.grdApuntes.Size = New System.Drawing.Size(885, 354)
        Me.grdApuntes.TabIndex = 1799
        Me.grdApuntes.UseEmbeddedNavigator = True
        Me.grdApuntes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdApuntesView})
        '
        'grdApuntesView
        '
        Me.grdApuntesView.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.grdApuntesView.Appearance.Preview.Image = CType(resources.GetObject("grdApuntesView.Appearance.Preview.Image"), System.Drawing.Image)
        Me.grdApuntesView.Appearance.Preview.Options.UseImage = True
        Me.grdApuntesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdApuntesBand})
        Me.grdApuntesView.GridControl = Me.grdApuntes
        Me.grdApuntesView.Name = "grdApuntesView"
        Me.grdApuntesView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdApuntesView.OptionsFind.FindDelay = 100
        Me.grdApuntesView.OptionsView.ShowGroupPanel = False
        '
        'grdApuntesBand
        '
        Me.grdApuntesBand.Name = "grdApuntesBand"
        Me.grdApuntesBand.VisibleIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.scBuscar)
        Me.PanelControl3.Controls.Add(Me.lblProve)
        Me.PanelControl3.Controls.Add(Me.dtFecha)
        Me.PanelControl3.Controls.Add(Me.LabelControl26)
        Me.PanelControl3.Controls.Add(Me.txtNumFactura)
        Me.PanelControl3.Controls.Add(Me.LabelControl24)
        Me.PanelControl3.Controls.Add(Me.cmdCancelarArti)
        Me.PanelControl3.Controls.Add(Me.cmdAceptarArti)
        Me.PanelControl3.Controls.Add(Me.LabelControl77)
        Me.PanelControl3.Controls.Add(Me.txtImporte)
        Me.PanelControl3.Controls.Add(Me.txtNotas)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(883, 203)
        Me.PanelControl3.TabIndex = 1800
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdApuntes
        Me.scBuscar.Location = New System.Drawing.Point(592, 165)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scBuscar.Properties.Appearance.Options.UseFont = True
        Me.scBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        toolTipTitleItem1.Text = "Activar Filtros"
        toolTipItem1.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip1.Items.Add(toolTipTitleItem1)
        SuperToolTip1.Items.Add(toolTipSeparatorItem1)
        SuperToolTip1.Items.Add(toolTipItem1)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        toolTipTitleItem2.Text = "Exportar a Excel"
        toolTipItem2.Text = "Exporta la Rejilla a Excel"
        SuperToolTip2.Items.Add(toolTipTitleItem2)
        SuperToolTip2.Items.Add(toolTipSeparatorItem2)
        SuperToolTip2.Items.Add(toolTipItem2)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        toolTipTitleItem3.Text = "Guardar Rejilla"
        toolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip3.Items.Add(toolTipTitleItem3)
        SuperToolTip3.Items.Add(toolTipSeparatorItem3)
        SuperToolTip3.Items.Add(toolTipItem3)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        toolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        toolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Original"
        SuperToolTip4.Items.Add(toolTipTitleItem4)
        SuperToolTip4.Items.Add(toolTipSeparatorItem4)
        SuperToolTip4.Items.Add(toolTipItem4)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        toolTipTitleItem5.Text = "Agrupar Celdas"
        toolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        toolTipItem5.Text = "Combina las Celdas de igual Valor"
        SuperToolTip5.Items.Add(toolTipTitleItem5)
        SuperToolTip5.Items.Add(toolTipSeparatorItem5)
        SuperToolTip5.Items.Add(toolTipItem5)
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        toolTipTitleItem6.Text = "Quitar Filtros"
        toolTipItem6.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        toolTipItem6.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip6.Items.Add(toolTipTitleItem6)
        SuperToolTip6.Items.Add(toolTipSeparatorItem6)
        SuperToolTip6.Items.Add(toolTipItem6)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject1, serializableAppearanceObject2, serializableAppearanceObject3, serializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject5, serializableAppearanceObject6, serializableAppearanceObject7, serializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject9, serializableAppearanceObject10, serializableAppearanceObject11, serializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject13, serializableAppearanceObject14, serializableAppearanceObject15, serializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject17, serializableAppearanceObject18, serializableAppearanceObject19, serializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject21, serializableAppearanceObject22, serializableAppearanceObject23, serializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scBuscar.Properties.Client = Me.grdApuntes
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = CType(2, DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode)
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(260, 26)
        Me.scBuscar.TabIndex = 2281
        '
        'lblProve
        '
        Me.lblProve.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProve.Appearance.Options.UseFont = True
        Me.lblProve.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.lblProve.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblProve.Location = New System.Drawing.Point(16, 23)
        Me.lblProve.Name = "lblProve"
        Me.lblProve.Size = New System.Drawing.Size(837, 35)
        Me.lblProve.TabIndex = 1729
        Me.lblProve.Text = "PROVEEDOR...."
        '
        'dtFecha
        '
        Me.dtFecha.EditValue = ""
        Me.dtFecha.Location = New System.Drawing.Point(16, 83)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Properties.Appearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.EditFormat.FormatString = ""
        Me.dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha.Properties.UseReadOnlyAppearance = False
        Me.dtFecha.Size = New System.Drawing.Size(81, 23)
        Me.dtFecha.TabIndex = 1728
        Me.dtFecha.Tag = ""
        Me.dtFecha.ToolTipTitle = "Fecha de Alta"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl26.Location = New System.Drawing.Point(24, 64)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(31, 15)
        Me.LabelControl26.TabIndex = 1727
        Me.LabelControl26.Text = "Fecha"
        '
        'txtNumFactura
        '
        Me.txtNumFactura.EditValue = ""
        Me.txtNumFactura.EnterMoveNextControl = True
        Me.txtNumFactura.Location = New System.Drawing.Point(103, 83)
        Me.txtNumFactura.Name = "txtNumFactura"
        Me.txtNumFactura.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumFactura.Properties.Appearance.Options.UseFont = True
        Me.txtNumFactura.Properties.AutoHeight = False
        Me.txtNumFactura.Size = New System.Drawing.Size(115, 23)
        Me.txtNumFactura.TabIndex = 1725
        Me.txtNumFactura.Tag = ""
        Me.txtNumFactura.ToolTipTitle = "C.I.F."
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl24.Location = New System.Drawing.Point(103, 64)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(56, 15)
        Me.LabelControl24.TabIndex = 1726
        Me.LabelControl24.Text = "Nº Factura"
        '
        'cmdCancelarArti
        '
        Me.cmdCancelarArti.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelarArti.Appearance.Options.UseFont = True
        Me.cmdCancelarArti.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCancelarArti.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelarArti.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelarArti.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelarArti.Location = New System.Drawing.Point(445, 167)
        Me.cmdCancelarArti.Name = "cmdCancelarArti"
        Me.cmdCancelarArti.Size = New System.Drawing.Size(22, 23)
        Me.cmdCancelarArti.TabIndex = 1724
        Me.cmdCancelarArti.TabStop = False
        '
        'cmdAceptarArti
        '
        Me.cmdAceptarArti.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptarArti.Appearance.Options.UseFont = True
        Me.cmdAceptarArti.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdAceptarArti.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarArti.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarArti.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarArti.Location = New System.Drawing.Point(417, 167)
        Me.cmdAceptarArti.Name = "cmdAceptarArti"
        Me.cmdAceptarArti.Size = New System.Drawing.Size(22, 23)
        Me.cmdAceptarArti.TabIndex = 1723
        Me.cmdAceptarArti.TabStop = False
        '
        'LabelControl77
        '
        Me.LabelControl77.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl77.Appearance.Options.UseFont = True
        Me.LabelControl77.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl77.Location = New System.Drawing.Point(224, 64)
        Me.LabelControl77.Name = "LabelControl77"
        Me.LabelControl77.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl77.TabIndex = 1722
        Me.LabelControl77.Text = "Importe"
        '
        'txtImporte
        '
        Me.txtImporte.EditValue = ""
        Me.txtImporte.EnterMoveNextControl = True
        Me.txtImporte.Location = New System.Drawing.Point(224, 83)
        Me.txtImporte.Name = "txtImporte"
        Me.txtImporte.Properties.AccessibleName = "Importe"
        Me.txtImporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporte.Properties.Appearance.Options.UseFont = True
        Me.txtImporte.Properties.AutoHeight = False
        Me.txtImporte.Properties.Mask.BeepOnError = True
        Me.txtImporte.Properties.MaskSettings.Set("mask", "c")
        Me.txtImporte.Properties.ValidateOnEnterKey = True
        Me.txtImporte.Size = New System.Drawing.Size(62, 23)
        Me.txtImporte.TabIndex = 1719
        Me.txtImporte.Tag = ""
        Me.txtImporte.ToolTipTitle = "Portes"
        '
        'txtNotas
        '
        Me.txtNotas.Location = New System.Drawing.Point(16, 111)
        Me.txtNotas.Name = "txtNotas"
        Me.txtNotas.Properties.AdvancedModeOptions.Label = "Notas:"
        Me.txtNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotas.Properties.Appearance.Options.UseFont = True
        Me.txtNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNotas.Size = New System.Drawing.Size(384, 80)
        Me.txtNotas.TabIndex = 1720
        Me.txtNotas.Tag = ""
        '
        'svgImages
        '
        Me.svgImages.Add("Close", CType(resources.GetObject("svgImages.Close"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("pack", "image://svgimages/spreadsheet/group.svg")
        '
        'frmSaldoProveedores
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.htmlTemplateForm)
        Me.Name = "frmSaldoProveedores"
        Me.Size = New System.Drawing.Size(986, 718)
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.htmlTemplateForm.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grdApuntes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdApuntesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumFactura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents htmlTemplateForm As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents grdApuntes As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdApuntesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdApuntesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents lblProve As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtNumFactura As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdCancelarArti As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAceptarArti As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl77 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtImporte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNotas As DevExpress.XtraEditors.MemoEdit
    Private WithEvents svgImages As DevExpress.Utils.SvgImageCollection
End Class
