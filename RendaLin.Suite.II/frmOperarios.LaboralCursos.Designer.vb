Partial Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOperarios))
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem14 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions17 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem15 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions18 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem16 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions19 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem17 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions20 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem18 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions21 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem19 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions22 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem20 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions23 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem21 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions24 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem22 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        '
        'EditorButtonImageOptions13
        '
        EditorButtonImageOptions13.SvgImage = CType(resources.GetObject("EditorButtonImageOptions13.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions13.SvgImageSize = New System.Drawing.Size(16, 16)
        '
        'ToolTipTitleItem11
        '
        ToolTipTitleItem11.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem11.Text = "Activar Filtros"
        '
        'ToolTipItem11
        '
        ToolTipItem11.Text = "Activa la Fila  de Filtrados en cada Columna"
        '
        'SuperToolTip11
        '
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        '
        'EditorButtonImageOptions14
        '
        EditorButtonImageOptions14.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions14.SvgImageSize = New System.Drawing.Size(16, 16)
        '
        'ToolTipTitleItem12
        '
        ToolTipTitleItem12.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem12.Text = "Exportar a Excel"
        '
        'ToolTipItem12
        '
        ToolTipItem12.Text = "Exporta la Rejilla a Excel"
        '
        'SuperToolTip12
        '
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        '
        'EditorButtonImageOptions15
        '
        EditorButtonImageOptions15.ImageUri.Uri = "Save"
        EditorButtonImageOptions15.SvgImageSize = New System.Drawing.Size(16, 16)
        '
        'ToolTipTitleItem13
        '
        ToolTipTitleItem13.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage9"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem13.Text = "Guardar Rejilla"
        '
        'ToolTipItem13
        '
        ToolTipItem13.Text = "Guarda la Configuración de la Rejilla"
        '
        'SuperToolTip13
        '
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        '
        'EditorButtonImageOptions16
        '
        EditorButtonImageOptions16.SvgImage = CType(resources.GetObject("EditorButtonImageOptions16.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions16.SvgImageSize = New System.Drawing.Size(16, 16)
        '
        'ToolTipTitleItem14
        '
        ToolTipTitleItem14.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage10"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem14.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ToolTipItem14
        '
        ToolTipItem14.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mism" &
    "as a su estado Original"
        '
        'SuperToolTip14
        '
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipSeparatorItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        '
        'EditorButtonImageOptions17
        '
        EditorButtonImageOptions17.SvgImage = CType(resources.GetObject("EditorButtonImageOptions17.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions17.SvgImageSize = New System.Drawing.Size(16, 16)
        '
        'ToolTipTitleItem15
        '
        ToolTipTitleItem15.Text = "Agrupar Celdas"
        '
        'ToolTipItem15
        '
        ToolTipItem15.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem15.Text = "Combina las Celdas de igual Valor"
        '
        'SuperToolTip15
        '
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipSeparatorItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        '
        'EditorButtonImageOptions18
        '
        EditorButtonImageOptions18.Image = CType(resources.GetObject("EditorButtonImageOptions18.Image"), System.Drawing.Image)
        '
        'ToolTipTitleItem16
        '
        ToolTipTitleItem16.Text = "Quitar Filtros"
        '
        'ToolTipItem16
        '
        ToolTipItem16.ImageOptions.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ToolTipItem16.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        '
        'SuperToolTip16
        '
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipSeparatorItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        '
        'ctlBuscar3
        '
        Me.ctlBuscar3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip13, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip14, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions17, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip15, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions18, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip16, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.ctlBuscar3.Properties.Client = Me.grdLaboral
        Me.ctlBuscar3.Properties.FindDelay = 100
        Me.ctlBuscar3.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar3.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.ctlBuscar3.Properties.ShowSearchButton = False
        Me.ctlBuscar3.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar3.TabIndex = 2243
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl34.Location = New System.Drawing.Point(1016, 23)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(123, 15)
        Me.LabelControl34.TabIndex = 1559
        Me.LabelControl34.Text = "Descripción del Trabajo"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl21.Location = New System.Drawing.Point(32, 11)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(158, 21)
        Me.LabelControl21.TabIndex = 2244
        Me.LabelControl21.Text = "HISTÓRICO LABORAL"
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl35.Appearance.Options.UseFont = True
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl35.Location = New System.Drawing.Point(614, 23)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(59, 15)
        Me.LabelControl35.TabIndex = 1558
        Me.LabelControl35.Text = "Fecha Final"
        '
        'txtModelo
        '
        Me.txtModelo.Location = New System.Drawing.Point(319, 42)
        Me.txtModelo.Name = "txtModelo"
        Me.txtModelo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModelo.Properties.Appearance.Options.UseFont = True
        Me.txtModelo.Properties.AutoHeight = False
        Me.txtModelo.Size = New System.Drawing.Size(95, 23)
        Me.txtModelo.TabIndex = 1548
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl32.Location = New System.Drawing.Point(422, 23)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(89, 15)
        Me.LabelControl32.TabIndex = 1557
        Me.LabelControl32.Text = "Tipo de Contrato"
        '
        'cmdOKLaboral
        '
        Me.cmdOKLaboral.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOKLaboral.Appearance.Options.UseFont = True
        Me.cmdOKLaboral.ImageOptions.SvgImage = CType(resources.GetObject("cmdOKLaboral.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOKLaboral.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOKLaboral.Location = New System.Drawing.Point(1509, 42)
        Me.cmdOKLaboral.Name = "cmdOKLaboral"
        Me.cmdOKLaboral.Size = New System.Drawing.Size(22, 23)
        Me.cmdOKLaboral.TabIndex = 1546
        Me.cmdOKLaboral.TabStop = False
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl37.Appearance.Options.UseFont = True
        Me.LabelControl37.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl37.Location = New System.Drawing.Point(528, 23)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(63, 15)
        Me.LabelControl37.TabIndex = 1556
        Me.LabelControl37.Text = "Fecha Inicio"
        '
        'cmdCancelLaboral
        '
        Me.cmdCancelLaboral.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelLaboral.Appearance.Options.UseFont = True
        Me.cmdCancelLaboral.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelLaboral.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelLaboral.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelLaboral.Location = New System.Drawing.Point(1537, 42)
        Me.cmdCancelLaboral.Name = "cmdCancelLaboral"
        Me.cmdCancelLaboral.Size = New System.Drawing.Size(22, 23)
        Me.cmdCancelLaboral.TabIndex = 1547
        Me.cmdCancelLaboral.TabStop = False
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl38.Location = New System.Drawing.Point(321, 23)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(41, 15)
        Me.LabelControl38.TabIndex = 1555
        Me.LabelControl38.Text = "Modelo"
        '
        'cboTipoContrato
        '
        Me.cboTipoContrato.Location = New System.Drawing.Point(420, 42)
        Me.cboTipoContrato.Name = "cboTipoContrato"
        Me.cboTipoContrato.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTipoContrato.Properties.Appearance.Options.UseFont = True
        Me.cboTipoContrato.Properties.AutoHeight = False
        Me.cboTipoContrato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoContrato.Size = New System.Drawing.Size(100, 23)
        Me.cboTipoContrato.TabIndex = 1549
        '
        'txtDescriTrabajo
        '
        Me.txtDescriTrabajo.Location = New System.Drawing.Point(1014, 42)
        Me.txtDescriTrabajo.Name = "txtDescriTrabajo"
        Me.txtDescriTrabajo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescriTrabajo.Properties.Appearance.Options.UseFont = True
        Me.txtDescriTrabajo.Properties.AutoHeight = False
        Me.txtDescriTrabajo.Size = New System.Drawing.Size(489, 23)
        Me.txtDescriTrabajo.TabIndex = 1553
        '
        'dtpInicio
        '
        Me.dtpInicio.EditValue = Nothing
        Me.dtpInicio.Location = New System.Drawing.Point(526, 42)
        Me.dtpInicio.Name = "dtpInicio"
        Me.dtpInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpInicio.Properties.Appearance.Options.UseFont = True
        Me.dtpInicio.Properties.AutoHeight = False
        Me.dtpInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicio.Size = New System.Drawing.Size(84, 23)
        Me.dtpInicio.TabIndex = 1550
        '
        'txtTipoTrabajo
        '
        Me.txtTipoTrabajo.EditValue = ""
        Me.txtTipoTrabajo.Location = New System.Drawing.Point(698, 42)
        Me.txtTipoTrabajo.Name = "txtTipoTrabajo"
        Me.txtTipoTrabajo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoTrabajo.Properties.Appearance.Options.UseFont = True
        Me.txtTipoTrabajo.Properties.AutoHeight = False
        Me.txtTipoTrabajo.Size = New System.Drawing.Size(310, 23)
        Me.txtTipoTrabajo.TabIndex = 1552
        '
        'dtpFin
        '
        Me.dtpFin.EditValue = Nothing
        Me.dtpFin.Location = New System.Drawing.Point(612, 42)
        Me.dtpFin.Name = "dtpFin"
        Me.dtpFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFin.Properties.Appearance.Options.UseFont = True
        Me.dtpFin.Properties.AutoHeight = False
        Me.dtpFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFin.Size = New System.Drawing.Size(84, 23)
        Me.dtpFin.TabIndex = 1551
        '
        'NavigationPage5
        '
        Me.NavigationPage5.Caption = "NavigationPage5"
        Me.NavigationPage5.Controls.Add(Me.grdCursos)
        Me.NavigationPage5.Controls.Add(Me.PanelControl4)
        Me.NavigationPage5.Name = "NavigationPage5"
        Me.NavigationPage5.Size = New System.Drawing.Size(1762, 571)
        '
        'grdCursos
        '
        Me.grdCursos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCursos.Location = New System.Drawing.Point(0, 70)
        Me.grdCursos.MainView = Me.grdCursosView
        Me.grdCursos.Name = "grdCursos"
        Me.grdCursos.Size = New System.Drawing.Size(1762, 501)
        Me.grdCursos.TabIndex = 1598
        Me.grdCursos.UseEmbeddedNavigator = True
        Me.grdCursos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdCursosView})
        '
        'grdCursosView
        '
        Me.grdCursosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdCursosBand})
        Me.grdCursosView.GridControl = Me.grdCursos
        Me.grdCursosView.Name = "grdCursosView"
        Me.grdCursosView.OptionsView.ShowGroupPanel = False
        '
        'grdCursosBand
        '
        Me.grdCursosBand.Name = "grdCursosBand"
        Me.grdCursosBand.VisibleIndex = 0
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.ctlBuscar4)
        Me.PanelControl4.Controls.Add(Me.txtAsistentesCurso)
        Me.PanelControl4.Controls.Add(Me.LabelControl44)
        Me.PanelControl4.Controls.Add(Me.LabelControl61)
        Me.PanelControl4.Controls.Add(Me.dtpFecHastaLaboral)
        Me.PanelControl4.Controls.Add(Me.dtpFecLaboral)
        Me.PanelControl4.Controls.Add(Me.LabelControl12)
        Me.PanelControl4.Controls.Add(Me.cmdOKCursos)
        Me.PanelControl4.Controls.Add(Me.txtDescriLaboral)
        Me.PanelControl4.Controls.Add(Me.cmdCancelarCursos)
        Me.PanelControl4.Controls.Add(Me.LabelControl30)
        Me.PanelControl4.Controls.Add(Me.LabelControl29)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1762, 70)
        Me.PanelControl4.TabIndex = 2248
        '
        'ctlBuscar4
        '
        Me.ctlBuscar4.Client = Me.grdCursos
        Me.ctlBuscar4.Location = New System.Drawing.Point(32, 38)
        Me.ctlBuscar4.Name = "ctlBuscar4"
        Me.ctlBuscar4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlBuscar4.Properties.Appearance.Options.UseFont = True
        Me.ctlBuscar4.Properties.AutoHeight = False
        EditorButtonImageOptions19.SvgImage = CType(resources.GetObject("EditorButtonImageOptions19.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions19.SvgImageSize = New System.Drawing.Size(16, 16)
        '
        'ToolTipTitleItem17
        '
        ToolTipTitleItem17.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage12"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem17.Text = "Activar Filtros"
        '
        'ToolTipItem17
        '
        ToolTipItem17.Text = "Activa la Fila  de Filtrados en cada Columna"
        '
        'SuperToolTip17
        '
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipSeparatorItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        '
        'EditorButtonImageOptions20
        '
        EditorButtonImageOptions20.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions20.SvgImageSize = New System.Drawing.Size(16, 16)
        '
        'ToolTipTitleItem18
        '
        ToolTipTitleItem18.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem18.Text = "Exportar a Excel"
        '
        'ToolTipItem18
        '
        ToolTipItem18.Text = "Exporta la Rejilla a Excel"
        '
        'SuperToolTip18
        '
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipSeparatorItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        '
        'EditorButtonImageOptions21
        '
        EditorButtonImageOptions21.ImageUri.Uri = "Save"
        EditorButtonImageOptions21.SvgImageSize = New System.Drawing.Size(16, 16)
        '
        'ToolTipTitleItem19
        '
        ToolTipTitleItem19.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage13"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem19.Text = "Guardar Rejilla"
        '
        'ToolTipItem19
        '
        ToolTipItem19.Text = "Guarda la Configuración de la Rejilla"
        '
        'SuperToolTip19
        '
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipSeparatorItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        '
        'EditorButtonImageOptions22
        '
        EditorButtonImageOptions22.SvgImage = CType(resources.GetObject("EditorButtonImageOptions22.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions22.SvgImageSize = New System.Drawing.Size(16, 16)
        '
        'ToolTipTitleItem20
        '
        ToolTipTitleItem20.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage14"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem20.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ToolTipItem20
        '
        ToolTipItem20.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mism" &
    "as a su estado Original"
        '
        'SuperToolTip20
        '
        SuperToolTip20.Items.Add(ToolTipTitleItem20)
        SuperToolTip20.Items.Add(ToolTipSeparatorItem20)
        SuperToolTip20.Items.Add(ToolTipItem20)
        '
        'EditorButtonImageOptions23
        '
        EditorButtonImageOptions23.SvgImage = CType(resources.GetObject("EditorButtonImageOptions23.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions23.SvgImageSize = New System.Drawing.Size(16, 16)
        '
        'ToolTipTitleItem21
        '
        ToolTipTitleItem21.Text = "Agrupar Celdas"
        '
        'ToolTipItem21
        '
        ToolTipItem21.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage15"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem21.Text = "Combina las Celdas de igual Valor"
        '
        'SuperToolTip21
        '
        SuperToolTip21.Items.Add(ToolTipTitleItem21)
        SuperToolTip21.Items.Add(ToolTipSeparatorItem21)
        SuperToolTip21.Items.Add(ToolTipItem21)
        '
        'EditorButtonImageOptions24
        '
        EditorButtonImageOptions24.Image = CType(resources.GetObject("EditorButtonImageOptions24.Image"), System.Drawing.Image)
        '
        'ToolTipTitleItem22
        '
        ToolTipTitleItem22.Text = "Quitar Filtros"
        '
        'ToolTipItem22
        '
        ToolTipItem22.ImageOptions.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        ToolTipItem22.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        '
        'SuperToolTip22
        '
        SuperToolTip22.Items.Add(ToolTipTitleItem22)
        SuperToolTip22.Items.Add(ToolTipSeparatorItem22)
        SuperToolTip22.Items.Add(ToolTipItem22)
        '
        'ctlBuscar4
        '
        Me.ctlBuscar4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions19, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip17, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions20, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip18, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions21, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, SuperToolTip19, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions22, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, SuperToolTip20, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions23, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, SuperToolTip21, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions24, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, SuperToolTip22, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.ctlBuscar4.Properties.Client = Me.grdCursos
        Me.ctlBuscar4.Properties.FindDelay = 100
        Me.ctlBuscar4.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar4.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.ctlBuscar4.Properties.ShowSearchButton = False
        Me.ctlBuscar4.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar4.TabIndex = 2243
        '
        'txtAsistentesCurso
        '
        Me.txtAsistentesCurso.Location = New System.Drawing.Point(543, 42)
        Me.txtAsistentesCurso.Name = "txtAsistentesCurso"
        Me.txtAsistentesCurso.Properties.AccessibleName = "Entero"
        Me.txtAsistentesCurso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAsistentesCurso.Properties.Appearance.Options.UseFont = True
        Me.txtAsistentesCurso.Properties.AutoHeight = False
        Me.txtAsistentesCurso.Size = New System.Drawing.Size(60, 23)
        Me.txtAsistentesCurso.TabIndex = 1562
        Me.txtAsistentesCurso.Tag = ""
        Me.txtAsistentesCurso.ToolTipTitle = "Precio Día"
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl44.Appearance.Options.UseFont = True
        Me.LabelControl44.Location = New System.Drawing.Point(545, 23)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl44.TabIndex = 1563
        Me.LabelControl44.Text = "Asistentes"
        '
        'LabelControl61
        '
        Me.LabelControl61.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl61.Appearance.Options.UseFont = True
        Me.LabelControl61.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl61.Location = New System.Drawing.Point(32, 11)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(187, 21)
        Me.LabelControl61.TabIndex = 2244
        Me.LabelControl61.Text = "CURSOS DE FORMACIÓN"
        '
        'dtpFecHastaLaboral
        '
        Me.dtpFecHastaLaboral.EditValue = Nothing
        Me.dtpFecHastaLaboral.Location = New System.Drawing.Point(437, 42)
        Me.dtpFecHastaLaboral.Name = "dtpFecHastaLaboral"
        Me.dtpFecHastaLaboral.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecHastaLaboral.Properties.Appearance.Options.UseFont = True
        Me.dtpFecHastaLaboral.Properties.AutoHeight = False
        Me.dtpFecHastaLaboral.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecHastaLaboral.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecHastaLaboral.Size = New System.Drawing.Size(100, 23)
        Me.dtpFecHastaLaboral.TabIndex = 1561
        '
        'dtpFecLaboral
        '
        Me.dtpFecLaboral.EditValue = Nothing
        Me.dtpFecLaboral.Location = New System.Drawing.Point(331, 42)
        Me.dtpFecLaboral.Name = "dtpFecLaboral"
        Me.dtpFecLaboral.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecLaboral.Properties.Appearance.Options.UseFont = True
        Me.dtpFecLaboral.Properties.AutoHeight = False
        Me.dtpFecLaboral.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecLaboral.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecLaboral.Size = New System.Drawing.Size(100, 23)
        Me.dtpFecLaboral.TabIndex = 1558
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl12.Location = New System.Drawing.Point(439, 23)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(30, 15)
        Me.LabelControl12.TabIndex = 1560
        Me.LabelControl12.Text = "Hasta"
        '
        'cmdOKCursos
        '
        Me.cmdOKCursos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOKCursos.Appearance.Options.UseFont = True
        Me.cmdOKCursos.ImageOptions.SvgImage = CType(resources.GetObject("cmdOKCursos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOKCursos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOKCursos.Location = New System.Drawing.Point(1534, 42)
        Me.cmdOKCursos.Name = "cmdOKCursos"
        Me.cmdOKCursos.Size = New System.Drawing.Size(22, 23)
        Me.cmdOKCursos.TabIndex = 1546
        Me.cmdOKCursos.TabStop = False
        Me.cmdOKCursos.Text = "Aceptar"
        '
        'txtDescriLaboral
        '
        Me.txtDescriLaboral.Location = New System.Drawing.Point(609, 42)
        Me.txtDescriLaboral.Name = "txtDescriLaboral"
        Me.txtDescriLaboral.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescriLaboral.Properties.Appearance.Options.UseFont = True
        Me.txtDescriLaboral.Properties.AutoHeight = False
        Me.txtDescriLaboral.Size = New System.Drawing.Size(919, 23)
        Me.txtDescriLaboral.TabIndex = 1559
        '
        'cmdCancelarCursos
        '
        Me.cmdCancelarCursos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelarCursos.Appearance.Options.UseFont = True
        Me.cmdCancelarCursos.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelarCursos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelarCursos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelarCursos.Location = New System.Drawing.Point(1562, 42)
        Me.cmdCancelarCursos.Name = "cmdCancelarCursos"
        Me.cmdCancelarCursos.Size = New System.Drawing.Size(22, 23)
        Me.cmdCancelarCursos.TabIndex = 1547
        Me.cmdCancelarCursos.TabStop = False
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl30.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl30.Location = New System.Drawing.Point(333, 23)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(32, 15)
        Me.LabelControl30.TabIndex = 1555
        Me.LabelControl30.Text = "Desde"
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl29.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl29.Location = New System.Drawing.Point(611, 23)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(113, 15)
        Me.LabelControl29.TabIndex = 1557
        Me.LabelControl29.Text = "Descripción del curso"
        '
        'NavigationPage6
        '
        Me.NavigationPage6.Caption = "NavigationPage6"
        Me.NavigationPage6.Controls.Add(Me.grdRevMedica)
        Me.NavigationPage6.Controls.Add(Me.PanelControl2)
        Me.NavigationPage6.Name = "NavigationPage6"
        Me.NavigationPage6.Size = New System.Drawing.Size(1762, 571)
        '
        'grdRevMedica
        '
        Me.grdRevMedica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdRevMedica.Location = New System.Drawing.Point(0, 70)
        Me.grdRevMedica.MainView = Me.grdRevMedicaView
        Me.grdRevMedica.Name = "grdRevMedica"
        Me.grdRevMedica.Size = New System.Drawing.Size(1762, 501)
        Me.grdRevMedica.TabIndex = 1603
        Me.grdRevMedica.UseEmbeddedNavigator = True
        Me.grdRevMedica.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdRevMedicaView})
        '
        'grdRevMedicaView
        '
        Me.grdRevMedicaView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand5})
        Me.grdRevMedicaView.GridControl = Me.grdRevMedica
        Me.grdRevMedicaView.Name = "grdRevMedicaView"
        Me.grdRevMedicaView.OptionsView.ShowGroupPanel = False
        '
        'GridBand5
        '
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.VisibleIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl60)
        Me.PanelControl2.Controls.Add(Me.slueRevisiones)
        Me.PanelControl2.Controls.Add(Me.cmdEliminaArchiRev)
        Me.PanelControl2.Controls.Add(Me.cmdNuevaRevision)
        Me.PanelControl2.Controls.Add(Me.cmdAdjuntarPDFRev)
        Me.PanelControl2.Controls.Add(Me.ctlBuscar5)
        Me.PanelControl2.Controls.Add(Me.txtDescriRevisiones)
        Me.PanelControl2.Controls.Add(Me.LabelControl47)
        Me.PanelControl2.Controls.Add(Me.LabelControl49)
        Me.PanelControl2.Controls.Add(Me.dtpFecRevisiones)
        Me.PanelControl2.Controls.Add(Me.cmdOKmedica)
        Me.PanelControl2.Controls.Add(Me.cmdCancelmedica)
        Me.PanelControl2.Controls.Add(Me.LabelControl46)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"

    End Sub

End Class
