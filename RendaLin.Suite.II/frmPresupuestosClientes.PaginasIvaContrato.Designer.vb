Partial Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()

        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmPresupuestosClientes))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.tnpAñadir.Buttons.Add(Me.cmdAddPack)
        Me.tnpAñadir.Buttons.Add(Me.nbTecnicos)
        Me.tnpAñadir.Buttons.Add(Me.nbAddTransporte)
        CType(Me.tnpAñadir.DefaultCategory, DevExpress.XtraBars.Navigation.NavElement).Name = "TileNavCategory1"
        CType(Me.tnpAñadir.DefaultCategory, DevExpress.XtraBars.Navigation.TileNavElement).Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpAñadir.Location = New System.Drawing.Point(32, 6)
        Me.tnpAñadir.Name = "tnpAñadir"
        Me.tnpAñadir.Size = New System.Drawing.Size(642, 28)
        Me.tnpAñadir.TabIndex = 1715
        Me.tnpAñadir.Text = "1"
        Me.tnpAñadir.Visible = False
        CType(Me.cmdAddReferencias, DevExpress.XtraBars.Navigation.NavElement).Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        CType(Me.cmdAddReferencias, DevExpress.XtraBars.Navigation.NavElement).Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.cmdAddReferencias, DevExpress.XtraBars.Navigation.NavElement).Appearance.Options.UseFont = True
        CType(Me.cmdAddReferencias, DevExpress.XtraBars.Navigation.NavElement).AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.cmdAddReferencias, DevExpress.XtraBars.Navigation.NavElement).AppearanceDisabled.Options.UseFont = True
        CType(Me.cmdAddReferencias, DevExpress.XtraBars.Navigation.NavElement).AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        CType(Me.cmdAddReferencias, DevExpress.XtraBars.Navigation.NavElement).AppearanceHovered.Options.UseFont = True
        CType(Me.cmdAddReferencias, DevExpress.XtraBars.Navigation.NavElement).AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        CType(Me.cmdAddReferencias, DevExpress.XtraBars.Navigation.NavElement).AppearanceSelected.Options.UseFont = True
        CType(Me.cmdAddReferencias, DevExpress.XtraBars.Navigation.NavElement).Caption = "Artículos"
        CType(Me.cmdAddReferencias, DevExpress.XtraBars.Navigation.NavElement).ImageOptions.SvgImage = CType(resources.GetObject("cmdAddReferencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.cmdAddReferencias, DevExpress.XtraBars.Navigation.NavElement).ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        CType(Me.cmdAddReferencias, DevExpress.XtraBars.Navigation.NavElement).Name = "cmdAddReferencias"
        CType(Me.cmdAnotacion, DevExpress.XtraBars.Navigation.NavElement).Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        CType(Me.cmdAnotacion, DevExpress.XtraBars.Navigation.NavElement).Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.cmdAnotacion, DevExpress.XtraBars.Navigation.NavElement).Appearance.Options.UseFont = True
        CType(Me.cmdAnotacion, DevExpress.XtraBars.Navigation.NavElement).AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.cmdAnotacion, DevExpress.XtraBars.Navigation.NavElement).AppearanceDisabled.Options.UseFont = True
        CType(Me.cmdAnotacion, DevExpress.XtraBars.Navigation.NavElement).AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        CType(Me.cmdAnotacion, DevExpress.XtraBars.Navigation.NavElement).AppearanceHovered.Options.UseFont = True
        CType(Me.cmdAnotacion, DevExpress.XtraBars.Navigation.NavElement).AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        CType(Me.cmdAnotacion, DevExpress.XtraBars.Navigation.NavElement).AppearanceSelected.Options.UseFont = True
        CType(Me.cmdAnotacion, DevExpress.XtraBars.Navigation.NavElement).Caption = "Anotación"
        CType(Me.cmdAnotacion, DevExpress.XtraBars.Navigation.NavElement).ImageOptions.SvgImage = CType(resources.GetObject("cmdAnotacion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.cmdAnotacion, DevExpress.XtraBars.Navigation.NavElement).ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        CType(Me.cmdAnotacion, DevExpress.XtraBars.Navigation.NavElement).Name = "cmdAnotacion"
        CType(Me.cmdAddPack, DevExpress.XtraBars.Navigation.NavElement).Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        CType(Me.cmdAddPack, DevExpress.XtraBars.Navigation.NavElement).Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.cmdAddPack, DevExpress.XtraBars.Navigation.NavElement).Appearance.Options.UseFont = True
        CType(Me.cmdAddPack, DevExpress.XtraBars.Navigation.NavElement).AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CType(Me.cmdAddPack, DevExpress.XtraBars.Navigation.NavElement).AppearanceDisabled.Options.UseFont = True
        CType(Me.cmdAddPack, DevExpress.XtraBars.Navigation.NavElement).AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        CType(Me.cmdAddPack, DevExpress.XtraBars.Navigation.NavElement).AppearanceHovered.Options.UseFont = True
        CType(Me.cmdAddPack, DevExpress.XtraBars.Navigation.NavElement).AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        CType(Me.cmdAddPack, DevExpress.XtraBars.Navigation.NavElement).AppearanceSelected.Options.UseFont = True
        CType(Me.cmdAddPack, DevExpress.XtraBars.Navigation.NavElement).Caption = "Pack"
        CType(Me.cmdAddPack, DevExpress.XtraBars.Navigation.NavElement).ImageOptions.SvgImage = CType(resources.GetObject("cmdAddPack.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.cmdAddPack, DevExpress.XtraBars.Navigation.NavElement).ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        CType(Me.cmdAddPack, DevExpress.XtraBars.Navigation.NavElement).Name = "cmdAddPack"
        CType(Me.nbTecnicos, DevExpress.XtraBars.Navigation.NavElement).Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        CType(Me.nbTecnicos, DevExpress.XtraBars.Navigation.NavElement).Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        CType(Me.nbTecnicos, DevExpress.XtraBars.Navigation.NavElement).Appearance.Options.UseFont = True
        CType(Me.nbTecnicos, DevExpress.XtraBars.Navigation.NavElement).AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        CType(Me.nbTecnicos, DevExpress.XtraBars.Navigation.NavElement).AppearanceDisabled.Options.UseFont = True
        CType(Me.nbTecnicos, DevExpress.XtraBars.Navigation.NavElement).AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        CType(Me.nbTecnicos, DevExpress.XtraBars.Navigation.NavElement).AppearanceHovered.Options.UseFont = True
        CType(Me.nbTecnicos, DevExpress.XtraBars.Navigation.NavElement).AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        CType(Me.nbTecnicos, DevExpress.XtraBars.Navigation.NavElement).AppearanceSelected.Options.UseFont = True
        CType(Me.nbTecnicos, DevExpress.XtraBars.Navigation.NavElement).Caption = "Técnico"
        CType(Me.nbTecnicos, DevExpress.XtraBars.Navigation.NavElement).ImageOptions.SvgImage = CType(resources.GetObject("nbTecnicos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.nbTecnicos, DevExpress.XtraBars.Navigation.NavElement).ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        CType(Me.nbTecnicos, DevExpress.XtraBars.Navigation.NavElement).Name = "nbTecnicos"
        CType(Me.nbAddTransporte, DevExpress.XtraBars.Navigation.NavElement).Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        CType(Me.nbAddTransporte, DevExpress.XtraBars.Navigation.NavElement).Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        CType(Me.nbAddTransporte, DevExpress.XtraBars.Navigation.NavElement).Appearance.Options.UseFont = True
        CType(Me.nbAddTransporte, DevExpress.XtraBars.Navigation.NavElement).AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        CType(Me.nbAddTransporte, DevExpress.XtraBars.Navigation.NavElement).AppearanceDisabled.Options.UseFont = True
        CType(Me.nbAddTransporte, DevExpress.XtraBars.Navigation.NavElement).AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        CType(Me.nbAddTransporte, DevExpress.XtraBars.Navigation.NavElement).AppearanceHovered.Options.UseFont = True
        CType(Me.nbAddTransporte, DevExpress.XtraBars.Navigation.NavElement).AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        CType(Me.nbAddTransporte, DevExpress.XtraBars.Navigation.NavElement).AppearanceSelected.Options.UseFont = True
        CType(Me.nbAddTransporte, DevExpress.XtraBars.Navigation.NavElement).Caption = "Vehículo"
        CType(Me.nbAddTransporte, DevExpress.XtraBars.Navigation.NavElement).ImageOptions.SvgImage = CType(resources.GetObject("nbAddTransporte.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.nbAddTransporte, DevExpress.XtraBars.Navigation.NavElement).ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        CType(Me.nbAddTransporte, DevExpress.XtraBars.Navigation.NavElement).Name = "nbAddTransporte"
        Me.cmdCancelOrganizarLin.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCancelOrganizarLin.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdCancelOrganizarLin.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelOrganizarLin.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelOrganizarLin.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelOrganizarLin.Location = New System.Drawing.Point(294, 6)
        Me.cmdCancelOrganizarLin.Name = "cmdCancelOrganizarLin"
        Me.cmdCancelOrganizarLin.Size = New System.Drawing.Size(27, 28)
        Me.cmdCancelOrganizarLin.TabIndex = 2285
        Me.cmdDescuentos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdDescuentos.Appearance.Options.UseFont = True
        Me.cmdDescuentos.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdDescuentos.ImageOptions.SvgImage = CType(resources.GetObject("cmdDescuentos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdDescuentos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdDescuentos.Location = New System.Drawing.Point(686, 6)
        Me.cmdDescuentos.Name = "cmdDescuentos"
        Me.cmdDescuentos.Size = New System.Drawing.Size(37, 26)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.Text = "Calcula Descuentos en Cáscada"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmdDescuentos.SuperTip = SuperToolTip1
        Me.cmdDescuentos.TabIndex = 2283
        Me.cmdDescuentos.Text = "Descuentos"
        Me.cmdDescuentos.Visible = False
        Me.scBuscarDetalles.Location = New System.Drawing.Point(1400, 7)
        Me.scBuscarDetalles.Name = "scBuscarDetalles"
        Me.scBuscarDetalles.Properties.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Activar Filtros"
        ToolTipItem2.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem3.Text = "Exportar a Excel"
        ToolTipItem3.Text = "Exporta la Rejilla a Excel"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Guardar Rejilla"
        ToolTipItem4.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem5.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem5.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Origi" &
    "nal"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.Text = "Agrupar Celdas"
        ToolTipItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem6.Text = "Combina las Celdas de igual Valor"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        ToolTipTitleItem7.Text = "Quitar Filtros"
        ToolTipItem7.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem7.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.scBuscarDetalles.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscarDetalles.Properties.FindDelay = 100
        Me.scBuscarDetalles.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscarDetalles.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscarDetalles.Properties.ShowSearchButton = False
        Me.scBuscarDetalles.Size = New System.Drawing.Size(295, 26)
        Me.scBuscarDetalles.TabIndex = 2281
        Me.chkSeleccionLineas.Location = New System.Drawing.Point(771, 8)
        Me.chkSeleccionLineas.Name = "chkSeleccionLineas"
        Me.chkSeleccionLineas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkSeleccionLineas.Properties.Appearance.Options.UseFont = True
        Me.chkSeleccionLineas.Properties.Appearance.Options.UseTextOptions = True
        Me.chkSeleccionLineas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkSeleccionLineas.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkSeleccionLineas.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkSeleccionLineas.Properties.AutoHeight = False
        Me.chkSeleccionLineas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkSeleccionLineas.Properties.Caption = "Selección Líneas para Crear Documento"
        Me.chkSeleccionLineas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSeleccionLineas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSeleccionLineas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSeleccionLineas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkSeleccionLineas.Size = New System.Drawing.Size(246, 23)
        Me.chkSeleccionLineas.TabIndex = 1721
        Me.chkSeleccionLineas.Tag = ""
        Me.chkSeleccionLineas.ToolTipTitle = "Gastos Generales"
        Me.chkGastosGenerales.Location = New System.Drawing.Point(1029, 8)
        Me.chkGastosGenerales.Name = "chkGastosGenerales"
        Me.chkGastosGenerales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkGastosGenerales.Properties.Appearance.Options.UseFont = True
        Me.chkGastosGenerales.Properties.Appearance.Options.UseTextOptions = True
        Me.chkGastosGenerales.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkGastosGenerales.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkGastosGenerales.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkGastosGenerales.Properties.AutoHeight = False
        Me.chkGastosGenerales.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkGastosGenerales.Properties.Caption = "Gastos Generales"
        Me.chkGastosGenerales.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkGastosGenerales.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkGastosGenerales.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkGastosGenerales.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkGastosGenerales.Size = New System.Drawing.Size(122, 23)
        Me.chkGastosGenerales.TabIndex = 1712
        Me.chkGastosGenerales.Tag = "bGastosGenerales"
        Me.chkGastosGenerales.ToolTipTitle = "Gastos Generales"
        Me.chkCalculoAvanzado.Location = New System.Drawing.Point(1193, 8)
        Me.chkCalculoAvanzado.Name = "chkCalculoAvanzado"
        Me.chkCalculoAvanzado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkCalculoAvanzado.Properties.Appearance.Options.UseFont = True
        Me.chkCalculoAvanzado.Properties.Appearance.Options.UseTextOptions = True
        Me.chkCalculoAvanzado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkCalculoAvanzado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkCalculoAvanzado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkCalculoAvanzado.Properties.AutoHeight = False
        Me.chkCalculoAvanzado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkCalculoAvanzado.Properties.Caption = "Coste + Beneficio"
        Me.chkCalculoAvanzado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCalculoAvanzado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCalculoAvanzado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCalculoAvanzado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkCalculoAvanzado.Size = New System.Drawing.Size(127, 23)
        Me.chkCalculoAvanzado.TabIndex = 1596
        Me.chkCalculoAvanzado.Tag = "bCalculoAvanzado"
        Me.chkCalculoAvanzado.ToolTipTitle = "Cálculo Avanzado"
        Me.chkCalculoAvanzado.Visible = False
        Me.PanelControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl13.Appearance.Options.UseBackColor = True
        Me.PanelControl13.Controls.Add(Me.cmdMostrarPanelAltas)
        Me.PanelControl13.Controls.Add(Me.cmdOcultarPanelAltas)
        Me.PanelControl13.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl13.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl13.Name = "PanelControl13"
        Me.PanelControl13.Size = New System.Drawing.Size(25, 36)
        Me.PanelControl13.TabIndex = 1718
        Me.cmdMostrarPanelAltas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdMostrarPanelAltas.ImageOptions.SvgImage = CType(resources.GetObject("cmdMostrarPanelAltas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdMostrarPanelAltas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdMostrarPanelAltas.Location = New System.Drawing.Point(2, 3)
        Me.cmdMostrarPanelAltas.Name = "cmdMostrarPanelAltas"
        Me.cmdMostrarPanelAltas.Size = New System.Drawing.Size(21, 30)
        Me.cmdMostrarPanelAltas.TabIndex = 1721
        Me.cmdOcultarPanelAltas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdOcultarPanelAltas.ImageOptions.SvgImage = CType(resources.GetObject("cmdOcultarPanelAltas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOcultarPanelAltas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOcultarPanelAltas.Location = New System.Drawing.Point(2, 3)
        Me.cmdOcultarPanelAltas.Name = "cmdOcultarPanelAltas"
        Me.cmdOcultarPanelAltas.Size = New System.Drawing.Size(21, 30)
        Me.cmdOcultarPanelAltas.TabIndex = 1720
        Me.lblInfoOrganizarLineas.AccessibleName = "NOCAMBIAR"
        Me.lblInfoOrganizarLineas.Appearance.BackColor = System.Drawing.Color.Cyan
        Me.lblInfoOrganizarLineas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoOrganizarLineas.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInfoOrganizarLineas.Appearance.Options.UseBackColor = True
        Me.lblInfoOrganizarLineas.Appearance.Options.UseFont = True
        Me.lblInfoOrganizarLineas.Appearance.Options.UseForeColor = True
        Me.lblInfoOrganizarLineas.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInfoOrganizarLineas.Location = New System.Drawing.Point(32, 6)
        Me.lblInfoOrganizarLineas.Name = "lblInfoOrganizarLineas"
        Me.lblInfoOrganizarLineas.Size = New System.Drawing.Size(289, 28)
        Me.lblInfoOrganizarLineas.TabIndex = 2284
        Me.lblInfoOrganizarLineas.Text = "  MODO ORGANIZAR LINEAS ACTIVADO"
        Me.lblInfoOrganizarLineas.Visible = False
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Nothing
        Me.barDockControlTop.Size = New System.Drawing.Size(1778, 0)
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl2.Manager = Nothing
        Me.BarDockControl2.Size = New System.Drawing.Size(1778, 0)
        CType(Me.NavigationPage6, DevExpress.XtraBars.Navigation.NavigationPageBase).Caption = "NavigationPage6"
        Me.NavigationPage6.Controls.Add(Me.LabelControl59)
        Me.NavigationPage6.Controls.Add(Me.txtCtaContable)
        Me.NavigationPage6.Controls.Add(Me.LabelControl1)
        Me.NavigationPage6.Controls.Add(Me.btnTipoIva)
        Me.NavigationPage6.Controls.Add(Me.LabelControl2)
        Me.NavigationPage6.Controls.Add(Me.btnRecalcularIva)
        Me.NavigationPage6.Controls.Add(Me.chkMonoIva)
        Me.NavigationPage6.Controls.Add(Me.slueTipoIva)
        Me.NavigationPage6.Controls.Add(Me.cboRegiIva)
        Me.NavigationPage6.Controls.Add(Me.CtlResumenIva1)
        Me.NavigationPage6.Name = "NavigationPage6"
        CType(Me.NavigationPage6, DevExpress.XtraBars.Navigation.NavigationPageBase).Size = New System.Drawing.Size(1778, 462)
        Me.LabelControl59.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl59.Appearance.Options.UseFont = True
        Me.LabelControl59.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl59.Location = New System.Drawing.Point(349, 353)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(93, 15)
        Me.LabelControl59.TabIndex = 1755
        Me.LabelControl59.Text = "Regimen de I.V.A."
        Me.txtCtaContable.EditValue = ""
        Me.txtCtaContable.Enabled = False
        Me.txtCtaContable.EnterMoveNextControl = True
        Me.txtCtaContable.Location = New System.Drawing.Point(462, 374)
        Me.txtCtaContable.Name = "txtCtaContable"
        Me.txtCtaContable.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCtaContable.Properties.Appearance.Options.UseFont = True
        Me.txtCtaContable.Properties.AutoHeight = False
        Me.txtCtaContable.Properties.ReadOnly = True
        Me.txtCtaContable.Size = New System.Drawing.Size(91, 23)
        Me.txtCtaContable.TabIndex = 1754
        Me.txtCtaContable.Tag = ""
        Me.txtCtaContable.ToolTipTitle = "Cuenta Contable"
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl1.Location = New System.Drawing.Point(467, 353)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(89, 15)
        Me.LabelControl1.TabIndex = 1753
        Me.LabelControl1.Text = "Cuenta Contable"
        Me.btnTipoIva.Appearance.Options.UseFont = True
        Me.btnTipoIva.Appearance.Options.UseTextOptions = True
        Me.btnTipoIva.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnTipoIva.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnTipoIva.ImageOptions.SvgImage = CType(resources.GetObject("btnTipoIva.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnTipoIva.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnTipoIva.Location = New System.Drawing.Point(110, 349)
        Me.btnTipoIva.Name = "btnTipoIva"
        Me.btnTipoIva.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnTipoIva.Size = New System.Drawing.Size(22, 23)
        Me.btnTipoIva.TabIndex = 1752
        Me.btnTipoIva.Visible = False
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(136, 353)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl2.TabIndex = 1751
        Me.LabelControl2.Text = "Tipo I.V.A."
        Me.btnRecalcularIva.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnRecalcularIva.Appearance.Options.UseFont = True
        Me.btnRecalcularIva.Appearance.Options.UseTextOptions = True
        Me.btnRecalcularIva.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnRecalcularIva.ImageOptions.SvgImage = CType(resources.GetObject("btnRecalcularIva.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRecalcularIva.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRecalcularIva.Location = New System.Drawing.Point(346, 408)
        Me.btnRecalcularIva.Name = "btnRecalcularIva"
        Me.btnRecalcularIva.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnRecalcularIva.Size = New System.Drawing.Size(207, 25)
        Me.btnRecalcularIva.TabIndex = 1750
        Me.btnRecalcularIva.Text = "Recalcular I.V.A. del Documento"
        Me.btnRecalcularIva.ToolTipTitle = "Introducir ó Modificar Línea de Detalle"
        Me.chkMonoIva.EnterMoveNextControl = True
        Me.chkMonoIva.Location = New System.Drawing.Point(112, 403)
        Me.chkMonoIva.Name = "chkMonoIva"
        Me.chkMonoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkMonoIva.Properties.Appearance.Options.UseFont = True
        Me.chkMonoIva.Properties.Appearance.Options.UseTextOptions = True
        Me.chkMonoIva.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkMonoIva.Properties.Caption = "Utilizar el Tipo de I.V.A. del Cliente para Todos los Artículos del Presupuesto"
        Me.chkMonoIva.Size = New System.Drawing.Size(226, 49)
        Me.chkMonoIva.TabIndex = 1747
        Me.chkMonoIva.Tag = "bolMonoIva"
        Me.chkMonoIva.ToolTipTitle = "Utilizar el Tipo de I.V.A. del Cliente"
        Me.slueTipoIva.EditValue = ""
        Me.slueTipoIva.Location = New System.Drawing.Point(110, 374)
        Me.slueTipoIva.Name = "slueTipoIva"
        Me.slueTipoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueTipoIva.Properties.Appearance.Options.UseFont = True
        Me.slueTipoIva.Properties.AutoHeight = False
        Me.slueTipoIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIva.Properties.NullText = ""
        Me.slueTipoIva.Properties.PopupView = Me.slueViewTipoIva
        Me.slueTipoIva.Size = New System.Drawing.Size(228, 23)
        Me.slueTipoIva.TabIndex = 1749
        Me.slueTipoIva.Tag = "numTipoIva"
        Me.slueTipoIva.ToolTipTitle = "Código Tipo de I.V.A."
        Me.slueViewTipoIva.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoIva.Name = "slueViewTipoIva"
        Me.slueViewTipoIva.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoIva.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoIva.OptionsView.ShowGroupPanel = False
        Me.cboRegiIva.EditValue = ""
        Me.cboRegiIva.EnterMoveNextControl = True
        Me.cboRegiIva.Location = New System.Drawing.Point(346, 374)
        Me.cboRegiIva.Name = "cboRegiIva"
        Me.cboRegiIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboRegiIva.Properties.Appearance.Options.UseFont = True
        Me.cboRegiIva.Properties.AutoHeight = False
        Me.cboRegiIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRegiIva.Size = New System.Drawing.Size(106, 23)
        Me.cboRegiIva.TabIndex = 1748
        Me.cboRegiIva.Tag = "strRegiIva"
        Me.cboRegiIva.ToolTipTitle = "Regimen de IVA"
        Me.CtlResumenIva1.BaseImponible = ""
        Me.CtlResumenIva1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlResumenIva1.Location = New System.Drawing.Point(0, 0)
        Me.CtlResumenIva1.Name = "CtlResumenIva1"
        Me.CtlResumenIva1.Portes = ""
        Me.CtlResumenIva1.Size = New System.Drawing.Size(1778, 462)
        Me.CtlResumenIva1.TabIndex = 165
        Me.CtlResumenIva1.TotalBruto = ""
        Me.CtlResumenIva1.TotalDocumento = ""
        Me.CtlResumenIva1.TotalDto = ""
        Me.CtlResumenIva1.TotalDtoPP = ""
        Me.CtlResumenIva1.TotalGC = ""
        Me.CtlResumenIva1.TotalIva = ""
        Me.CtlResumenIva1.TotalRe = ""
        CType(Me.NavigationPage1, DevExpress.XtraBars.Navigation.NavigationPageBase).Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.dtFContratoFirmado)
        Me.NavigationPage1.Controls.Add(Me.memRepreLegal)
        Me.NavigationPage1.Controls.Add(Me.lblEstadoContrato)
        Me.NavigationPage1.Controls.Add(Me.cboEstadoContrato)
        Me.NavigationPage1.Controls.Add(Me.cmdBuscarContrato)
        Me.NavigationPage1.Controls.Add(Me.LabelControl43)
        Me.NavigationPage1.Controls.Add(Me.memGenerales)
        Me.NavigationPage1.Controls.Add(Me.memEspeciales)
        Me.NavigationPage1.Controls.Add(Me.memAdicionales)
        Me.NavigationPage1.Controls.Add(Me.memExtraordiarias)
        Me.NavigationPage1.Name = "NavigationPage1"
        CType(Me.NavigationPage1, DevExpress.XtraBars.Navigation.NavigationPageBase).Size = New System.Drawing.Size(1778, 462)
        Me.dtFContratoFirmado.EditValue = ""
        Me.dtFContratoFirmado.EnterMoveNextControl = True
        Me.dtFContratoFirmado.Location = New System.Drawing.Point(410, 8)
        Me.dtFContratoFirmado.Name = "dtFContratoFirmado"
        Me.dtFContratoFirmado.Properties.AdvancedModeOptions.Label = "Firmado:"
        Me.dtFContratoFirmado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFContratoFirmado.Properties.Appearance.Options.UseFont = True
        Me.dtFContratoFirmado.Properties.AutoHeight = False
        Me.dtFContratoFirmado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFContratoFirmado.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFContratoFirmado.Properties.DisplayFormat.FormatString = ""
        Me.dtFContratoFirmado.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFContratoFirmado.Properties.EditFormat.FormatString = ""
        Me.dtFContratoFirmado.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFContratoFirmado.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFContratoFirmado.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFContratoFirmado.Properties.UseReadOnlyAppearance = False
        Me.dtFContratoFirmado.Size = New System.Drawing.Size(133, 36)
        Me.dtFContratoFirmado.TabIndex = 1830
        Me.dtFContratoFirmado.Tag = "FContratoFirmado"
        Me.dtFContratoFirmado.ToolTipTitle = "Fecha Contrato Firmado"
        Me.memRepreLegal.EditValue = ""
        Me.memRepreLegal.Location = New System.Drawing.Point(549, 8)
        Me.memRepreLegal.Name = "memRepreLegal"
        Me.memRepreLegal.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memRepreLegal.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memRepreLegal.Properties.AdvancedModeOptions.Label = "Representante Legal:"
        Me.memRepreLegal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memRepreLegal.Properties.Appearance.Options.UseFont = True
        Me.memRepreLegal.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memRepreLegal.Size = New System.Drawing.Size(276, 36)
        Me.memRepreLegal.TabIndex = 1801
        Me.memRepreLegal.Tag = "memRepreLegal"
        Me.memRepreLegal.ToolTipTitle = "Notas del Documento"
        Me.lblEstadoContrato.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblEstadoContrato.Appearance.Options.UseFont = True
        Me.lblEstadoContrato.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblEstadoContrato.Location = New System.Drawing.Point(316, 11)
        Me.lblEstadoContrato.Name = "lblEstadoContrato"
        Me.lblEstadoContrato.Size = New System.Drawing.Size(84, 11)
        Me.lblEstadoContrato.TabIndex = 1800
        Me.cboEstadoContrato.EditValue = ""
        Me.cboEstadoContrato.Location = New System.Drawing.Point(248, 8)
    End Sub

End Class
