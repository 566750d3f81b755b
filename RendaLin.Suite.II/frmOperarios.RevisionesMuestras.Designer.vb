Partial Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOperarios))
        Dim EditorButtonImageOptions25 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject61 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject62 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject63 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject64 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem16 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions26 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject65 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject66 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject67 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject68 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem17 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions27 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject69 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject70 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject71 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject72 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem18 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions28 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject73 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject74 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject75 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject76 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem19 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions29 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject77 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject78 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject79 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject80 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem20 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem35 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions30 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject81 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject82 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject83 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject84 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem21 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions31 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject85 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject86 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject87 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject88 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem22 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions32 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject89 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject90 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject91 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject92 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem23 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions33 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject93 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject94 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject95 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject96 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem24 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions34 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject97 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject98 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject99 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject100 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem25 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions35 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject101 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject102 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject103 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject104 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem26 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions36 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject105 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject106 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject107 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject108 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem27 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PanelControl2.Size = New System.Drawing.Size(1762, 70)
        Me.PanelControl2.TabIndex = 2249
        '
        'LabelControl60
        '
        Me.LabelControl60.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl60.Appearance.Options.UseFont = True
        Me.LabelControl60.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl60.Location = New System.Drawing.Point(1006, 21)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl60.TabIndex = 2249
        Me.LabelControl60.Text = "Seleccione..."
        '
        'slueRevisiones
        '
        Me.slueRevisiones.EditValue = ""
        Me.slueRevisiones.EnterMoveNextControl = True
        Me.slueRevisiones.Location = New System.Drawing.Point(1003, 42)
        Me.slueRevisiones.Name = "slueRevisiones"
        Me.slueRevisiones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRevisiones.Properties.Appearance.Options.UseFont = True
        Me.slueRevisiones.Properties.AutoHeight = False
        Me.slueRevisiones.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRevisiones.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRevisiones.Properties.NullText = ""
        Me.slueRevisiones.Properties.PopupView = Me.slueRevisionesView
        Me.slueRevisiones.Size = New System.Drawing.Size(186, 23)
        Me.slueRevisiones.TabIndex = 2248
        Me.slueRevisiones.Tag = ""
        '
        'slueRevisionesView
        '
        Me.slueRevisionesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueRevisionesView.Name = "slueRevisionesView"
        Me.slueRevisionesView.OptionsFind.FindDelay = 100
        Me.slueRevisionesView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueRevisionesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueRevisionesView.OptionsView.ShowGroupPanel = False
        '
        'cmdEliminaArchiRev
        '
        Me.cmdEliminaArchiRev.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEliminaArchiRev.Appearance.Options.UseFont = True
        Me.cmdEliminaArchiRev.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdEliminaArchiRev.ImageOptions.SvgImage = CType(resources.GetObject("cmdEliminaArchiRev.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdEliminaArchiRev.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdEliminaArchiRev.Location = New System.Drawing.Point(1429, 39)
        Me.cmdEliminaArchiRev.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdEliminaArchiRev.Name = "cmdEliminaArchiRev"
        Me.cmdEliminaArchiRev.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdEliminaArchiRev.Size = New System.Drawing.Size(121, 25)
        Me.cmdEliminaArchiRev.TabIndex = 2247
        Me.cmdEliminaArchiRev.Text = "Eliminar Archivo"
        Me.cmdEliminaArchiRev.Visible = False
        '
        'cmdNuevaRevision
        '
        Me.cmdNuevaRevision.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdNuevaRevision.ImageOptions.SvgImage = CType(resources.GetObject("cmdNuevaRevision.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdNuevaRevision.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdNuevaRevision.Location = New System.Drawing.Point(4, 10)
        Me.cmdNuevaRevision.Name = "cmdNuevaRevision"
        Me.cmdNuevaRevision.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdNuevaRevision.Size = New System.Drawing.Size(22, 23)
        Me.cmdNuevaRevision.TabIndex = 2246
        '
        'cmdAdjuntarPDFRev
        '
        Me.cmdAdjuntarPDFRev.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdjuntarPDFRev.Appearance.Options.UseFont = True
        Me.cmdAdjuntarPDFRev.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAdjuntarPDFRev.ImageOptions.SvgImage = CType(resources.GetObject("cmdAdjuntarPDFRev.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAdjuntarPDFRev.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAdjuntarPDFRev.Location = New System.Drawing.Point(1303, 39)
        Me.cmdAdjuntarPDFRev.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdAdjuntarPDFRev.Name = "cmdAdjuntarPDFRev"
        Me.cmdAdjuntarPDFRev.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAdjuntarPDFRev.Size = New System.Drawing.Size(122, 25)
        Me.cmdAdjuntarPDFRev.TabIndex = 2245
        Me.cmdAdjuntarPDFRev.Text = "Adjuntar Archivo"
        Me.cmdAdjuntarPDFRev.Visible = False
        '
        'ctlBuscar5
        '
        Me.ctlBuscar5.Client = Me.grdRevMedica
        Me.ctlBuscar5.Location = New System.Drawing.Point(32, 38)
        Me.ctlBuscar5.Name = "ctlBuscar5"
        Me.ctlBuscar5.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlBuscar5.Properties.Appearance.Options.UseFont = True
        Me.ctlBuscar5.Properties.AutoHeight = False
        EditorButtonImageOptions25.SvgImage = CType(resources.GetObject("EditorButtonImageOptions25.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions25.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem31.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage16"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem31.Text = "Activar Filtros"
        ToolTipItem31.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip16.Items.Add(ToolTipTitleItem31)
        SuperToolTip16.Items.Add(ToolTipSeparatorItem16)
        SuperToolTip16.Items.Add(ToolTipItem31)
        EditorButtonImageOptions26.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions26.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem32.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem32.Text = "Exportar a Excel"
        ToolTipItem32.Text = "Exporta la Rejilla a Excel"
        SuperToolTip17.Items.Add(ToolTipTitleItem32)
        SuperToolTip17.Items.Add(ToolTipSeparatorItem17)
        SuperToolTip17.Items.Add(ToolTipItem32)
        EditorButtonImageOptions27.ImageUri.Uri = "Save"
        EditorButtonImageOptions27.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem33.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage17"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem33.Text = "Guardar Rejilla"
        ToolTipItem33.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip18.Items.Add(ToolTipTitleItem33)
        SuperToolTip18.Items.Add(ToolTipSeparatorItem18)
        SuperToolTip18.Items.Add(ToolTipItem33)
        EditorButtonImageOptions28.SvgImage = CType(resources.GetObject("EditorButtonImageOptions28.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions28.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem34.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage18"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem34.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem34.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado O" &
    "riginal"
        SuperToolTip19.Items.Add(ToolTipTitleItem34)
        SuperToolTip19.Items.Add(ToolTipSeparatorItem19)
        SuperToolTip19.Items.Add(ToolTipItem34)
        EditorButtonImageOptions29.SvgImage = CType(resources.GetObject("EditorButtonImageOptions29.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions29.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem35.Text = "Agrupar Celdas"
        ToolTipItem35.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage19"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem35.Text = "Combina las Celdas de igual Valor"
        SuperToolTip20.Items.Add(ToolTipTitleItem35)
        SuperToolTip20.Items.Add(ToolTipSeparatorItem20)
        SuperToolTip20.Items.Add(ToolTipItem35)
        EditorButtonImageOptions30.Image = CType(resources.GetObject("EditorButtonImageOptions30.Image"), System.Drawing.Image)
        ToolTipTitleItem36.Text = "Quitar Filtros"
        ToolTipItem36.ImageOptions.Image = CType(resources.GetObject("resource.Image4"), System.Drawing.Image)
        ToolTipItem36.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip21.Items.Add(ToolTipTitleItem36)
        SuperToolTip21.Items.Add(ToolTipSeparatorItem21)
        SuperToolTip21.Items.Add(ToolTipItem36)
        Me.ctlBuscar5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions25, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject61, SerializableAppearanceObject62, SerializableAppearanceObject63, SerializableAppearanceObject64, "", Nothing, SuperToolTip16, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions26, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject65, SerializableAppearanceObject66, SerializableAppearanceObject67, SerializableAppearanceObject68, "", Nothing, SuperToolTip17, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions27, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject69, SerializableAppearanceObject70, SerializableAppearanceObject71, SerializableAppearanceObject72, "", Nothing, SuperToolTip18, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions28, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject73, SerializableAppearanceObject74, SerializableAppearanceObject75, SerializableAppearanceObject76, "", Nothing, SuperToolTip19, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions29, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject77, SerializableAppearanceObject78, SerializableAppearanceObject79, SerializableAppearanceObject80, "", Nothing, SuperToolTip20, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions30, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject81, SerializableAppearanceObject82, SerializableAppearanceObject83, SerializableAppearanceObject84, "", Nothing, SuperToolTip21, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlBuscar5.Properties.Client = Me.grdRevMedica
        Me.ctlBuscar5.Properties.FindDelay = 100
        Me.ctlBuscar5.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar5.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.ctlBuscar5.Properties.ShowSearchButton = False
        Me.ctlBuscar5.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar5.TabIndex = 2243
        '
        'txtDescriRevisiones
        '
        Me.txtDescriRevisiones.Location = New System.Drawing.Point(403, 42)
        Me.txtDescriRevisiones.Name = "txtDescriRevisiones"
        Me.txtDescriRevisiones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescriRevisiones.Properties.Appearance.Options.UseFont = True
        Me.txtDescriRevisiones.Properties.AutoHeight = False
        Me.txtDescriRevisiones.Size = New System.Drawing.Size(594, 23)
        Me.txtDescriRevisiones.TabIndex = 1559
        '
        'LabelControl47
        '
        Me.LabelControl47.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl47.Appearance.Options.UseFont = True
        Me.LabelControl47.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl47.Location = New System.Drawing.Point(319, 21)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(31, 15)
        Me.LabelControl47.TabIndex = 1555
        Me.LabelControl47.Text = "Fecha"
        '
        'LabelControl49
        '
        Me.LabelControl49.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl49.Appearance.Options.UseFont = True
        Me.LabelControl49.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl49.Location = New System.Drawing.Point(32, 11)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(253, 21)
        Me.LabelControl49.TabIndex = 2244
        Me.LabelControl49.Text = "REVISIONES Y DOCUMENTACIÓN"
        '
        'dtpFecRevisiones
        '
        Me.dtpFecRevisiones.EditValue = Nothing
        Me.dtpFecRevisiones.Location = New System.Drawing.Point(317, 42)
        Me.dtpFecRevisiones.Name = "dtpFecRevisiones"
        Me.dtpFecRevisiones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecRevisiones.Properties.Appearance.Options.UseFont = True
        Me.dtpFecRevisiones.Properties.AutoHeight = False
        Me.dtpFecRevisiones.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecRevisiones.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecRevisiones.Size = New System.Drawing.Size(84, 23)
        Me.dtpFecRevisiones.TabIndex = 1558
        '
        'cmdOKmedica
        '
        Me.cmdOKmedica.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOKmedica.Appearance.Options.UseFont = True
        Me.cmdOKmedica.ImageOptions.SvgImage = CType(resources.GetObject("cmdOKmedica.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOKmedica.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOKmedica.Location = New System.Drawing.Point(1224, 42)
        Me.cmdOKmedica.Name = "cmdOKmedica"
        Me.cmdOKmedica.Size = New System.Drawing.Size(22, 23)
        Me.cmdOKmedica.TabIndex = 1546
        Me.cmdOKmedica.TabStop = False
        '
        'cmdCancelmedica
        '
        Me.cmdCancelmedica.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelmedica.Appearance.Options.UseFont = True
        Me.cmdCancelmedica.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelmedica.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelmedica.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelmedica.Location = New System.Drawing.Point(1252, 42)
        Me.cmdCancelmedica.Name = "cmdCancelmedica"
        Me.cmdCancelmedica.Size = New System.Drawing.Size(22, 23)
        Me.cmdCancelmedica.TabIndex = 1547
        Me.cmdCancelmedica.TabStop = False
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl46.Appearance.Options.UseFont = True
        Me.LabelControl46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl46.Location = New System.Drawing.Point(405, 21)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(118, 15)
        Me.LabelControl46.TabIndex = 1557
        Me.LabelControl46.Text = "Revisión / Documento"
        '
        'NavigationPage7
        '
        Me.NavigationPage7.Caption = "NavigationPage7"
        Me.NavigationPage7.Controls.Add(Me.grdMuestras)
        Me.NavigationPage7.Controls.Add(Me.PanelControl7)
        Me.NavigationPage7.Name = "NavigationPage7"
        Me.NavigationPage7.Size = New System.Drawing.Size(1762, 571)
        '
        'grdMuestras
        '
        Me.grdMuestras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMuestras.Location = New System.Drawing.Point(0, 70)
        Me.grdMuestras.MainView = Me.grdMuestrasView
        Me.grdMuestras.Name = "grdMuestras"
        Me.grdMuestras.Size = New System.Drawing.Size(1762, 501)
        Me.grdMuestras.TabIndex = 1597
        Me.grdMuestras.UseEmbeddedNavigator = True
        Me.grdMuestras.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdMuestrasView})
        '
        'grdMuestrasView
        '
        Me.grdMuestrasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdMuestrasBand})
        Me.grdMuestrasView.GridControl = Me.grdMuestras
        Me.grdMuestrasView.Name = "grdMuestrasView"
        Me.grdMuestrasView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdMuestrasView.OptionsFind.FindDelay = 100
        Me.grdMuestrasView.OptionsView.ShowGroupPanel = False
        '
        'grdMuestrasBand
        '
        Me.grdMuestrasBand.Name = "grdMuestrasBand"
        Me.grdMuestrasBand.VisibleIndex = 0
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.ctlBuscar6)
        Me.PanelControl7.Controls.Add(Me.LabelControl36)
        Me.PanelControl7.Controls.Add(Me.dtFechaMuestra)
        Me.PanelControl7.Controls.Add(Me.LabelControl52)
        Me.PanelControl7.Controls.Add(Me.slueAlmacen)
        Me.PanelControl7.Controls.Add(Me.LabelControl14)
        Me.PanelControl7.Controls.Add(Me.txtCantidad)
        Me.PanelControl7.Controls.Add(Me.slueRef)
        Me.PanelControl7.Controls.Add(Me.LabelControl43)
        Me.PanelControl7.Controls.Add(Me.cmdCancelarMuestra)
        Me.PanelControl7.Controls.Add(Me.LabelControl7)
        Me.PanelControl7.Controls.Add(Me.LabelControl5)
        Me.PanelControl7.Controls.Add(Me.txtDescripcion)
        Me.PanelControl7.Controls.Add(Me.cmdAceptarMuestra)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1762, 70)
        Me.PanelControl7.TabIndex = 2250
        '
        'ctlBuscar6
        '
        Me.ctlBuscar6.Client = Me.grdMuestras
        Me.ctlBuscar6.Location = New System.Drawing.Point(32, 38)
        Me.ctlBuscar6.Name = "ctlBuscar6"
        Me.ctlBuscar6.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlBuscar6.Properties.Appearance.Options.UseFont = True
        Me.ctlBuscar6.Properties.AutoHeight = False
        EditorButtonImageOptions31.SvgImage = CType(resources.GetObject("EditorButtonImageOptions31.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions31.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem37.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage20"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem37.Text = "Activar Filtros"
        ToolTipItem37.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip22.Items.Add(ToolTipTitleItem37)
        SuperToolTip22.Items.Add(ToolTipSeparatorItem22)
        SuperToolTip22.Items.Add(ToolTipItem37)
        EditorButtonImageOptions32.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions32.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem38.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem38.Text = "Exportar a Excel"
        ToolTipItem38.Text = "Exporta la Rejilla a Excel"
        SuperToolTip23.Items.Add(ToolTipTitleItem38)
        SuperToolTip23.Items.Add(ToolTipSeparatorItem23)
        SuperToolTip23.Items.Add(ToolTipItem38)
        EditorButtonImageOptions33.ImageUri.Uri = "Save"
        EditorButtonImageOptions33.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem39.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage21"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem39.Text = "Guardar Rejilla"
        ToolTipItem39.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip24.Items.Add(ToolTipTitleItem39)
        SuperToolTip24.Items.Add(ToolTipSeparatorItem24)
        SuperToolTip24.Items.Add(ToolTipItem39)
        EditorButtonImageOptions34.SvgImage = CType(resources.GetObject("EditorButtonImageOptions34.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions34.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem40.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage22"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem40.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem40.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado O" &
    "riginal"
        SuperToolTip25.Items.Add(ToolTipTitleItem40)
        SuperToolTip25.Items.Add(ToolTipSeparatorItem25)
        SuperToolTip25.Items.Add(ToolTipItem40)
        EditorButtonImageOptions35.SvgImage = CType(resources.GetObject("EditorButtonImageOptions35.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions35.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem41.Text = "Agrupar Celdas"
        ToolTipItem41.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage23"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem41.Text = "Combina las Celdas de igual Valor"
        SuperToolTip26.Items.Add(ToolTipTitleItem41)
        SuperToolTip26.Items.Add(ToolTipSeparatorItem26)
        SuperToolTip26.Items.Add(ToolTipItem41)
        EditorButtonImageOptions36.Image = CType(resources.GetObject("EditorButtonImageOptions36.Image"), System.Drawing.Image)
        ToolTipTitleItem42.Text = "Quitar Filtros"
        ToolTipItem42.ImageOptions.Image = CType(resources.GetObject("resource.Image5"), System.Drawing.Image)
        ToolTipItem42.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip27.Items.Add(ToolTipTitleItem42)
        SuperToolTip27.Items.Add(ToolTipSeparatorItem27)
        SuperToolTip27.Items.Add(ToolTipItem42)
        Me.ctlBuscar6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions31, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject85, SerializableAppearanceObject86, SerializableAppearanceObject87, SerializableAppearanceObject88, "", Nothing, SuperToolTip22, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions32, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject89, SerializableAppearanceObject90, SerializableAppearanceObject91, SerializableAppearanceObject92, "", Nothing, SuperToolTip23, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions33, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject93, SerializableAppearanceObject94, SerializableAppearanceObject95, SerializableAppearanceObject96, "", Nothing, SuperToolTip24, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions34, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject97, SerializableAppearanceObject98, SerializableAppearanceObject99, SerializableAppearanceObject100, "", Nothing, SuperToolTip25, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions35, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject101, SerializableAppearanceObject102, SerializableAppearanceObject103, SerializableAppearanceObject104, "", Nothing, SuperToolTip26, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions36, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject105, SerializableAppearanceObject106, SerializableAppearanceObject107, SerializableAppearanceObject108, "", Nothing, SuperToolTip27, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlBuscar6.Properties.Client = Me.grdMuestras
        Me.ctlBuscar6.Properties.FindDelay = 100
        Me.ctlBuscar6.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar6.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.ctlBuscar6.Properties.ShowSearchButton = False
        Me.ctlBuscar6.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar6.TabIndex = 2243
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl36.Location = New System.Drawing.Point(329, 21)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl36.TabIndex = 1366
        Me.LabelControl36.Text = "Almacen"
        '
        'dtFechaMuestra
        '
        Me.dtFechaMuestra.EditValue = ""
        Me.dtFechaMuestra.EnterMoveNextControl = True
        Me.dtFechaMuestra.Location = New System.Drawing.Point(1413, 42)
        Me.dtFechaMuestra.Name = "dtFechaMuestra"
        Me.dtFechaMuestra.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaMuestra.Properties.Appearance.Options.UseFont = True
        Me.dtFechaMuestra.Properties.AutoHeight = False
        Me.dtFechaMuestra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaMuestra.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaMuestra.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaMuestra.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaMuestra.Properties.EditFormat.FormatString = ""
        Me.dtFechaMuestra.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaMuestra.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaMuestra.Size = New System.Drawing.Size(86, 23)
        Me.dtFechaMuestra.TabIndex = 1548
        Me.dtFechaMuestra.Tag = ""
        '
        'LabelControl52
        '
        Me.LabelControl52.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl52.Appearance.Options.UseFont = True
        Me.LabelControl52.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl52.Location = New System.Drawing.Point(32, 11)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(192, 21)
        Me.LabelControl52.TabIndex = 2244
        Me.LabelControl52.Text = "MUESTRAS ENTREGADAS"
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(327, 42)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Size = New System.Drawing.Size(186, 23)
        Me.slueAlmacen.TabIndex = 5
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
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl14.Location = New System.Drawing.Point(1415, 21)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(31, 15)
        Me.LabelControl14.TabIndex = 1549
        Me.LabelControl14.Text = "Fecha"
        '
        'txtCantidad
        '
        Me.txtCantidad.EditValue = "0"
        Me.txtCantidad.EnterMoveNextControl = True
        Me.txtCantidad.Location = New System.Drawing.Point(1344, 42)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.AccessibleName = "Cantidad"
        Me.txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidad.Properties.Appearance.Options.UseFont = True
        Me.txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCantidad.Properties.NullText = "0"
        Me.txtCantidad.Size = New System.Drawing.Size(63, 23)
        Me.txtCantidad.TabIndex = 1540
        Me.txtCantidad.Tag = ""
        '
        'slueRef
        '
        Me.slueRef.EditValue = ""
        Me.slueRef.EnterMoveNextControl = True
        Me.slueRef.Location = New System.Drawing.Point(519, 42)
        Me.slueRef.Name = "slueRef"
        Me.slueRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRef.Properties.Appearance.Options.UseFont = True
        Me.slueRef.Properties.AutoHeight = False
        Me.slueRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRef.Properties.NullText = ""
        Me.slueRef.Properties.PopupView = Me.slueRefView
        Me.slueRef.Size = New System.Drawing.Size(172, 23)
        Me.slueRef.TabIndex = 1367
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
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl43.Location = New System.Drawing.Point(699, 21)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(62, 15)
        Me.LabelControl43.TabIndex = 1371
        Me.LabelControl43.Text = "Descripción"
        '
        'cmdCancelarMuestra
        '
        Me.cmdCancelarMuestra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelarMuestra.Appearance.Options.UseFont = True
        Me.cmdCancelarMuestra.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelarMuestra.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelarMuestra.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelarMuestra.Location = New System.Drawing.Point(1532, 42)
        Me.cmdCancelarMuestra.Name = "cmdCancelarMuestra"
        Me.cmdCancelarMuestra.Size = New System.Drawing.Size(22, 23)
        Me.cmdCancelarMuestra.TabIndex = 1547
        Me.cmdCancelarMuestra.TabStop = False
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Location = New System.Drawing.Point(1362, 21)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl7.TabIndex = 1543
        Me.LabelControl7.Text = "Cantidad"
    End Sub

End Class
