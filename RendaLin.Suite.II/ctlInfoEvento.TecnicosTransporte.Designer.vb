Partial Class ctlInfoEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlInfoEvento))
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
        '
        'EditorButtonImageOptions1
        '
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        '
        'ToolTipTitleItem1
        '
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Activar Filtros"
        '
        'ToolTipItem1
        '
        ToolTipItem1.Text = "Activa la Fila  de Filtrados en cada Columna"
        '
        'SuperToolTip1
        '
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        '
        'EditorButtonImageOptions2
        '
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        '
        'ToolTipTitleItem2
        '
        ToolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem2.Text = "Exportar a Excel"
        '
        'ToolTipItem2
        '
        ToolTipItem2.Text = "Exporta la Rejilla a Excel"
        '
        'SuperToolTip2
        '
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        '
        'EditorButtonImageOptions3
        '
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        '
        'ToolTipTitleItem3
        '
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Guardar Rejilla"
        '
        'ToolTipItem3
        '
        ToolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        '
        'SuperToolTip3
        '
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        '
        'EditorButtonImageOptions4
        '
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        '
        'ToolTipTitleItem4
        '
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ToolTipItem4
        '
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a s" &
    "u estado Original"
        '
        'SuperToolTip4
        '
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        '
        'EditorButtonImageOptions5
        '
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        '
        'ToolTipTitleItem5
        '
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        '
        'ToolTipItem5
        '
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Combina las Celdas de igual Valor"
        '
        'SuperToolTip5
        '
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        '
        'EditorButtonImageOptions6
        '
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        '
        'ToolTipTitleItem6
        '
        ToolTipTitleItem6.Text = "Quitar Filtros"
        '
        'ToolTipItem6
        '
        ToolTipItem6.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem6.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        '
        'SuperToolTip6
        '
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        '
        'scBuscarPersonal
        '
        Me.scBuscarPersonal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scBuscarPersonal.Properties.Client = Me.GridTecnicos
        Me.scBuscarPersonal.Properties.FindDelay = 100
        Me.scBuscarPersonal.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscarPersonal.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.Always
        Me.scBuscarPersonal.Properties.ShowSearchButton = False
        Me.scBuscarPersonal.Size = New System.Drawing.Size(260, 26)
        Me.scBuscarPersonal.TabIndex = 2244
        '
        'GridTecnicos
        '
        Me.GridTecnicos.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'GridTecnicos.EmbeddedNavigator
        '
        Me.GridTecnicos.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridTecnicos.Location = New System.Drawing.Point(0, 128)
        Me.GridTecnicos.MainView = Me.GridTecnicoslView
        Me.GridTecnicos.Name = "GridTecnicos"
        Me.GridTecnicos.Size = New System.Drawing.Size(1615, 672)
        Me.GridTecnicos.TabIndex = 1592
        Me.GridTecnicos.UseEmbeddedNavigator = True
        Me.GridTecnicos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridTecnicoslView})
        '
        'GridTecnicoslView
        '
        Me.GridTecnicoslView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridTecnicosBand})
        Me.GridTecnicoslView.GridControl = Me.GridTecnicos
        Me.GridTecnicoslView.Name = "GridTecnicoslView"
        Me.GridTecnicoslView.OptionsBehavior.Editable = False
        Me.GridTecnicoslView.OptionsFind.FindDelay = 100
        Me.GridTecnicoslView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridTecnicoslView.OptionsView.ShowGroupPanel = False
        '
        'GridTecnicosBand
        '
        Me.GridTecnicosBand.Name = "GridTecnicosBand"
        Me.GridTecnicosBand.VisibleIndex = 0
        Me.GridTecnicosBand.Width = 75
        '
        'txtObservaciones
        '
        Me.txtObservaciones.EditValue = ""
        Me.txtObservaciones.Location = New System.Drawing.Point(989, 45)
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.txtObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Properties.Appearance.Options.UseFont = True
        Me.txtObservaciones.Properties.AutoHeight = False
        Me.txtObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtObservaciones.Size = New System.Drawing.Size(325, 34)
        Me.txtObservaciones.TabIndex = 27
        '
        'slueTecnicos
        '
        Me.slueTecnicos.EditValue = ""
        Me.slueTecnicos.EnterMoveNextControl = True
        Me.slueTecnicos.Location = New System.Drawing.Point(6, 45)
        Me.slueTecnicos.Name = "slueTecnicos"
        Me.slueTecnicos.Properties.AdvancedModeOptions.Label = "Asiste de:"
        Me.slueTecnicos.Properties.AutoHeight = False
        Me.slueTecnicos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueTecnicos.Properties.NullText = ""
        Me.slueTecnicos.Properties.PopupView = Me.slueViewTecnicos
        Me.slueTecnicos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTecnicos.Size = New System.Drawing.Size(260, 35)
        Me.slueTecnicos.TabIndex = 20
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
        'cmdAceptarOper
        '
        Me.cmdAceptarOper.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptarOper.Appearance.Options.UseFont = True
        Me.cmdAceptarOper.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarOper.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarOper.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarOper.Location = New System.Drawing.Point(1320, 45)
        Me.cmdAceptarOper.Name = "cmdAceptarOper"
        Me.cmdAceptarOper.Size = New System.Drawing.Size(74, 35)
        Me.cmdAceptarOper.TabIndex = 28
        Me.cmdAceptarOper.Text = "Aceptar"
        '
        'cmdCancelar
        '
        Me.cmdCancelar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelar.Appearance.Options.UseFont = True
        Me.cmdCancelar.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelar.Location = New System.Drawing.Point(1400, 45)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(24, 35)
        Me.cmdCancelar.TabIndex = 29
        '
        'txtImporteDia
        '
        Me.txtImporteDia.EditValue = 0
        Me.txtImporteDia.EnterMoveNextControl = True
        Me.txtImporteDia.Location = New System.Drawing.Point(563, 45)
        Me.txtImporteDia.Name = "txtImporteDia"
        Me.txtImporteDia.Properties.AccessibleName = "Precio"
        Me.txtImporteDia.Properties.AdvancedModeOptions.Label = "Tarifa Día:"
        Me.txtImporteDia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteDia.Properties.Appearance.Options.UseFont = True
        Me.txtImporteDia.Properties.AutoHeight = False
        Me.txtImporteDia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteDia.Properties.NullText = "0"
        Me.txtImporteDia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImporteDia.Size = New System.Drawing.Size(68, 35)
        Me.txtImporteDia.TabIndex = 22
        Me.txtImporteDia.Tag = ""
        '
        'txtHoraInicio
        '
        Me.txtHoraInicio.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.txtHoraInicio.Location = New System.Drawing.Point(711, 45)
        Me.txtHoraInicio.Name = "txtHoraInicio"
        Me.txtHoraInicio.Properties.AdvancedModeOptions.Label = "H. Inicio"
        Me.txtHoraInicio.Properties.AutoHeight = False
        Me.txtHoraInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.txtHoraInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtHoraInicio.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.txtHoraInicio.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.txtHoraInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHoraInicio.Size = New System.Drawing.Size(78, 35)
        Me.txtHoraInicio.TabIndex = 24
        '
        'txtDietas
        '
        Me.txtDietas.EditValue = "0"
        Me.txtDietas.EnterMoveNextControl = True
        Me.txtDietas.Location = New System.Drawing.Point(637, 45)
        Me.txtDietas.Name = "txtDietas"
        Me.txtDietas.Properties.AccessibleName = "Precio"
        Me.txtDietas.Properties.AdvancedModeOptions.Label = "Dietas:"
        Me.txtDietas.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDietas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDietas.Properties.AutoHeight = False
        Me.txtDietas.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDietas.Properties.NullText = "0"
        Me.txtDietas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDietas.Size = New System.Drawing.Size(68, 35)
        Me.txtDietas.TabIndex = 23
        Me.txtDietas.Tag = ""
        '
        'txtHoraFin
        '
        Me.txtHoraFin.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.txtHoraFin.Location = New System.Drawing.Point(795, 45)
        Me.txtHoraFin.Name = "txtHoraFin"
        Me.txtHoraFin.Properties.AdvancedModeOptions.Label = "H. Fin:"
        Me.txtHoraFin.Properties.AutoHeight = False
        Me.txtHoraFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.txtHoraFin.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.txtHoraFin.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.txtHoraFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHoraFin.Size = New System.Drawing.Size(78, 35)
        Me.txtHoraFin.TabIndex = 25
        '
        'cboTurnos
        '
        Me.cboTurnos.EditValue = ""
        Me.cboTurnos.EnterMoveNextControl = True
        Me.cboTurnos.Location = New System.Drawing.Point(879, 45)
        Me.cboTurnos.Name = "cboTurnos"
        Me.cboTurnos.Properties.AdvancedModeOptions.Label = "Turno:"
        Me.cboTurnos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTurnos.Properties.Appearance.Options.UseFont = True
        Me.cboTurnos.Properties.AutoHeight = False
        Me.cboTurnos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cboTurnos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboTurnos.Size = New System.Drawing.Size(104, 35)
        Me.cboTurnos.TabIndex = 26
        Me.cboTurnos.Tag = ""
        '
        'txtOperario
        '
        Me.txtOperario.EditValue = ""
        Me.txtOperario.Location = New System.Drawing.Point(272, 45)
        Me.txtOperario.Name = "txtOperario"
        Me.txtOperario.Properties.AdvancedModeOptions.Label = "Operario:"
        Me.txtOperario.Properties.AutoHeight = False
        Me.txtOperario.Properties.ReadOnly = True
        Me.txtOperario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtOperario.Size = New System.Drawing.Size(285, 35)
        Me.txtOperario.TabIndex = 1361
        Me.txtOperario.Tag = ""
        '
        'slueOperarios
        '
        Me.slueOperarios.EditValue = ""
        Me.slueOperarios.EnterMoveNextControl = True
        Me.slueOperarios.Location = New System.Drawing.Point(272, 45)
        Me.slueOperarios.Name = "slueOperarios"
        Me.slueOperarios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueOperarios.Properties.Appearance.Options.UseFont = True
        Me.slueOperarios.Properties.AutoHeight = False
        Me.slueOperarios.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueOperarios.Properties.NullText = ""
        Me.slueOperarios.Properties.PopupView = Me.slueViewOperarios
        Me.slueOperarios.Size = New System.Drawing.Size(285, 35)
        Me.slueOperarios.TabIndex = 21
        Me.slueOperarios.Tag = ""
        '
        'slueViewOperarios
        '
        Me.slueViewOperarios.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewOperarios.Name = "slueViewOperarios"
        Me.slueViewOperarios.OptionsFind.FindDelay = 100
        Me.slueViewOperarios.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewOperarios.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewOperarios.OptionsView.ShowGroupPanel = False
        '
        'slueVehiculo
        '
        Me.slueVehiculo.EditValue = " "
        Me.slueVehiculo.Location = New System.Drawing.Point(6, 45)
        Me.slueVehiculo.Name = "slueVehiculo"
        Me.slueVehiculo.Properties.AdvancedModeOptions.Label = "Vehículo"
        Me.slueVehiculo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueVehiculo.Properties.Appearance.Options.UseFont = True
        Me.slueVehiculo.Properties.AutoHeight = False
        Me.slueVehiculo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueVehiculo.Properties.NullText = ""
        Me.slueVehiculo.Properties.PopupView = Me.slueVehiculoView
        Me.slueVehiculo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueVehiculo.Size = New System.Drawing.Size(137, 35)
        Me.slueVehiculo.TabIndex = 30
        '
        'slueVehiculoView
        '
        Me.slueVehiculoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueVehiculoView.Name = "slueVehiculoView"
        Me.slueVehiculoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueVehiculoView.OptionsView.ShowGroupPanel = False
        '
        'grdDiasEvento
        '
        Me.grdDiasEvento.AllowDrop = True
        '
        'grdDiasEvento.EmbeddedNavigator
        '
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.First.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.TextStringFormat = ""
        Me.grdDiasEvento.Location = New System.Drawing.Point(5, 6)
        Me.grdDiasEvento.MainView = Me.grdDiasEventoView
        Me.grdDiasEvento.Name = "grdDiasEvento"
        Me.grdDiasEvento.Size = New System.Drawing.Size(304, 432)
        Me.grdDiasEvento.TabIndex = 2450
        Me.grdDiasEvento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdDiasEventoView})
        '
        'grdDiasEventoView
        '
        Me.grdDiasEventoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdDiasEventoBand})
        Me.grdDiasEventoView.GridControl = Me.grdDiasEvento
        Me.grdDiasEventoView.Name = "grdDiasEventoView"
        Me.grdDiasEventoView.OptionsBehavior.Editable = False
        Me.grdDiasEventoView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdDiasEventoView.OptionsView.ShowGroupPanel = False
        '
        'grdDiasEventoBand
        '
        Me.grdDiasEventoBand.Name = "grdDiasEventoBand"
        Me.grdDiasEventoBand.VisibleIndex = 0
        Me.grdDiasEventoBand.Width = 75
        '
        'dtFechaTrabajo
        '
        Me.dtFechaTrabajo.EditValue = ""
        Me.dtFechaTrabajo.EnterMoveNextControl = True
        Me.dtFechaTrabajo.Location = New System.Drawing.Point(125, 452)
        Me.dtFechaTrabajo.Name = "dtFechaTrabajo"
        Me.dtFechaTrabajo.Properties.AdvancedModeOptions.Label = "Día:"
        Me.dtFechaTrabajo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaTrabajo.Properties.Appearance.Options.UseFont = True
        Me.dtFechaTrabajo.Properties.AutoHeight = False
        Me.dtFechaTrabajo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtFechaTrabajo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtFechaTrabajo.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaTrabajo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaTrabajo.Properties.EditFormat.FormatString = ""
        Me.dtFechaTrabajo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaTrabajo.Properties.MaskSettings.Set("mask", "dd/MMM/yy")
        Me.dtFechaTrabajo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaTrabajo.Properties.UseReadOnlyAppearance = False
        Me.dtFechaTrabajo.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaTrabajo.TabIndex = 1816
        Me.dtFechaTrabajo.Tag = "fecFecha"
        Me.dtFechaTrabajo.ToolTipTitle = "Fecha Documento"
        Me.dtFechaTrabajo.Visible = False
        '
        'cmdAceptarDiaTrabajo
        '
        Me.cmdAceptarDiaTrabajo.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarDiaTrabajo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarDiaTrabajo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarDiaTrabajo.Location = New System.Drawing.Point(215, 452)
        Me.cmdAceptarDiaTrabajo.Name = "cmdAceptarDiaTrabajo"
        Me.cmdAceptarDiaTrabajo.Size = New System.Drawing.Size(84, 36)
        Me.cmdAceptarDiaTrabajo.TabIndex = 1768
        Me.cmdAceptarDiaTrabajo.Text = "Aceptar"
        Me.cmdAceptarDiaTrabajo.Visible = False
        '
        'chkDiaTrabajo
        '
        Me.chkDiaTrabajo.EnterMoveNextControl = True
        Me.chkDiaTrabajo.Location = New System.Drawing.Point(5, 458)
        Me.chkDiaTrabajo.Name = "chkDiaTrabajo"
        Me.chkDiaTrabajo.Properties.Appearance.Options.UseTextOptions = True
        Me.chkDiaTrabajo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkDiaTrabajo.Properties.AutoHeight = False
        Me.chkDiaTrabajo.Properties.Caption = "Incluír Día Trabajo"
        Me.chkDiaTrabajo.Size = New System.Drawing.Size(123, 24)
        Me.chkDiaTrabajo.TabIndex = 1639
        Me.chkDiaTrabajo.Tag = ""
        '
        'memObservacionesEvento
        '
        Me.memObservacionesEvento.Location = New System.Drawing.Point(820, 363)
        Me.memObservacionesEvento.Name = "memObservacionesEvento"
        Me.memObservacionesEvento.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.memObservacionesEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservacionesEvento.Properties.Appearance.Options.UseFont = True
        Me.memObservacionesEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservacionesEvento.Size = New System.Drawing.Size(392, 161)
        Me.memObservacionesEvento.TabIndex = 8
        Me.memObservacionesEvento.ToolTipTitle = "Observaciones"
        '
        'NavigationPage3
        '
        Me.NavigationPage3.Caption = "NavigationPage3"
        Me.NavigationPage3.Controls.Add(Me.txtConceptoTransporte)
        Me.NavigationPage3.Controls.Add(Me.slueVehiculo)
        Me.NavigationPage3.Controls.Add(Me.cmdAceptaVehiculo)
        Me.NavigationPage3.Controls.Add(Me.memObservacionesTransporte)
        Me.NavigationPage3.Controls.Add(Me.txtImporteVehiculo)
        Me.NavigationPage3.Controls.Add(Me.LabelControl3)
        Me.NavigationPage3.Controls.Add(Me.txtNotas)
        Me.NavigationPage3.Controls.Add(Me.grdVehiculos)
        Me.NavigationPage3.Controls.Add(Me.teHoraIniEntrega)
        Me.NavigationPage3.Name = "NavigationPage3"
        Me.NavigationPage3.Size = New System.Drawing.Size(1615, 800)
        '
        'txtConceptoTransporte
        '
        Me.txtConceptoTransporte.EditValue = ""
        Me.txtConceptoTransporte.EnterMoveNextControl = True
        Me.txtConceptoTransporte.Location = New System.Drawing.Point(149, 45)
        Me.txtConceptoTransporte.Name = "txtConceptoTransporte"
        Me.txtConceptoTransporte.Properties.AdvancedModeOptions.Label = "Concepto:"
        Me.txtConceptoTransporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConceptoTransporte.Properties.Appearance.Options.UseFont = True
        Me.txtConceptoTransporte.Properties.AutoHeight = False
        Me.txtConceptoTransporte.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtConceptoTransporte.Size = New System.Drawing.Size(192, 35)
        Me.txtConceptoTransporte.TabIndex = 31
        Me.txtConceptoTransporte.Tag = ""
        '
        'cmdAceptaVehiculo
        '
        Me.cmdAceptaVehiculo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptaVehiculo.Appearance.Options.UseFont = True
        Me.cmdAceptaVehiculo.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptaVehiculo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptaVehiculo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptaVehiculo.Location = New System.Drawing.Point(1008, 45)
        Me.cmdAceptaVehiculo.Name = "cmdAceptaVehiculo"
        Me.cmdAceptaVehiculo.Size = New System.Drawing.Size(79, 35)
        Me.cmdAceptaVehiculo.TabIndex = 35
        Me.cmdAceptaVehiculo.Text = "Aceptar"
        '
        'memObservacionesTransporte
        '
        Me.memObservacionesTransporte.Location = New System.Drawing.Point(6, 599)
        Me.memObservacionesTransporte.Name = "memObservacionesTransporte"
        Me.memObservacionesTransporte.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.memObservacionesTransporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservacionesTransporte.Properties.Appearance.Options.UseFont = True
        Me.memObservacionesTransporte.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservacionesTransporte.Size = New System.Drawing.Size(1081, 150)
        Me.memObservacionesTransporte.TabIndex = 2409
        Me.memObservacionesTransporte.ToolTipTitle = "Observaciones Horarios"
        '
        'txtImporteVehiculo
        '
        Me.txtImporteVehiculo.EditValue = 0
        Me.txtImporteVehiculo.EnterMoveNextControl = True
        Me.txtImporteVehiculo.Location = New System.Drawing.Point(419, 45)
        Me.txtImporteVehiculo.Name = "txtImporteVehiculo"
        Me.txtImporteVehiculo.Properties.AccessibleName = "Precio"
        Me.txtImporteVehiculo.Properties.AdvancedModeOptions.Label = "Importe:"
        Me.txtImporteVehiculo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteVehiculo.Properties.Appearance.Options.UseFont = True
        Me.txtImporteVehiculo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteVehiculo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteVehiculo.Properties.AutoHeight = False
        Me.txtImporteVehiculo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteVehiculo.Properties.NullText = "0"
        Me.txtImporteVehiculo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImporteVehiculo.Size = New System.Drawing.Size(79, 35)
        Me.txtImporteVehiculo.TabIndex = 33
        Me.txtImporteVehiculo.Tag = ""
        Me.txtImporteVehiculo.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.AccessibleName = "NOCAMBIAR"
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(6, 6)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(111, 21)
        Me.LabelControl3.TabIndex = 2352
        Me.LabelControl3.Text = " TRANSPORTE: "
        '
        'txtNotas
        '
        Me.txtNotas.EditValue = ""
        Me.txtNotas.EnterMoveNextControl = True
        Me.txtNotas.Location = New System.Drawing.Point(504, 45)
        Me.txtNotas.Name = "txtNotas"
        Me.txtNotas.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.txtNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotas.Properties.Appearance.Options.UseFont = True
        Me.txtNotas.Properties.AutoHeight = False
        Me.txtNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNotas.Size = New System.Drawing.Size(498, 35)
        Me.txtNotas.TabIndex = 34
        Me.txtNotas.Tag = ""
        '
        'grdVehiculos
        '
        Me.grdVehiculos.Location = New System.Drawing.Point(6, 86)
        Me.grdVehiculos.MainView = Me.grdVehiculosView
        Me.grdVehiculos.Name = "grdVehiculos"
        Me.grdVehiculos.Size = New System.Drawing.Size(1081, 507)
        Me.grdVehiculos.TabIndex = 2305
        Me.grdVehiculos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdVehiculosView})
        '
        'grdVehiculosView
        '
        Me.grdVehiculosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdVehiculosBand})
        Me.grdVehiculosView.GridControl = Me.grdVehiculos
        Me.grdVehiculosView.Name = "grdVehiculosView"
        Me.grdVehiculosView.OptionsBehavior.Editable = False
        Me.grdVehiculosView.OptionsFind.FindDelay = 100
        Me.grdVehiculosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdVehiculosView.OptionsSelection.MultiSelect = True
        Me.grdVehiculosView.OptionsView.ShowGroupPanel = False
        '
        'grdVehiculosBand
        '
        Me.grdVehiculosBand.Name = "grdVehiculosBand"
        Me.grdVehiculosBand.VisibleIndex = 0
        Me.grdVehiculosBand.Width = 75
        '
        'teHoraIniEntrega
        '
        Me.teHoraIniEntrega.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.teHoraIniEntrega.Location = New System.Drawing.Point(347, 45)
        Me.teHoraIniEntrega.Name = "teHoraIniEntrega"
        Me.teHoraIniEntrega.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.teHoraIniEntrega.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teHoraIniEntrega.Properties.Appearance.Options.UseFont = True
        Me.teHoraIniEntrega.Properties.AutoHeight = False
        Me.teHoraIniEntrega.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.teHoraIniEntrega.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.teHoraIniEntrega.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.teHoraIniEntrega.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.teHoraIniEntrega.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.teHoraIniEntrega.Size = New System.Drawing.Size(66, 35)
        Me.teHoraIniEntrega.TabIndex = 32
        '
        'memLugarDescarga
        '
        Me.memLugarDescarga.Location = New System.Drawing.Point(413, 7)
        Me.memLugarDescarga.Name = "memLugarDescarga"
        Me.memLugarDescarga.Properties.AdvancedModeOptions.Label = "Dirección de Descarga:"
        Me.memLugarDescarga.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memLugarDescarga.Properties.Appearance.Options.UseFont = True
        Me.memLugarDescarga.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memLugarDescarga.Size = New System.Drawing.Size(392, 161)
        Me.memLugarDescarga.TabIndex = 1
        Me.memLugarDescarga.ToolTipTitle = "Observaciones"
        '
        'NavigationPage4
        '
        Me.NavigationPage4.Caption = "NavigationPage4"
        Me.NavigationPage4.Controls.Add(Me.grdDocumentos)
        Me.NavigationPage4.Controls.Add(Me.PanelControl2)
        Me.NavigationPage4.Name = "NavigationPage4"
        Me.NavigationPage4.Size = New System.Drawing.Size(1615, 800)
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.slueDocPendientes)
        Me.PanelControl2.Controls.Add(Me.cmdAñadirPedido)
        Me.PanelControl2.Controls.Add(Me.LabelControl14)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1615, 68)
        Me.PanelControl2.TabIndex = 2354
        '
        'slueDocPendientes
        '
        Me.slueDocPendientes.EditValue = ""
        Me.slueDocPendientes.Location = New System.Drawing.Point(27, 35)
        Me.slueDocPendientes.Name = "slueDocPendientes"
        Me.slueDocPendientes.Properties.AccessibleName = "TEXTO"
        Me.slueDocPendientes.Properties.AutoHeight = False
        Me.slueDocPendientes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})

    End Sub

End Class
