Partial Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
       Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPedidosProve))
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
       'scBuscarDetalles
       '
       EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
       EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
       ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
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
       ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
       ToolTipTitleItem3.Text = "Guardar Rejilla"
       ToolTipItem3.Text = "Guarda la Configuración de la Rejilla"
       SuperToolTip3.Items.Add(ToolTipTitleItem3)
       SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
       SuperToolTip3.Items.Add(ToolTipItem3)
       EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
       EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
       ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
       ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
       ToolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Original"
       SuperToolTip4.Items.Add(ToolTipTitleItem4)
       SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
       SuperToolTip4.Items.Add(ToolTipItem4)
       EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
       EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
       ToolTipTitleItem5.Text = "Agrupar Celdas"
       ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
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
       Me.scBuscarDetalles.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
       Me.scBuscarDetalles.Properties.Client = Me.GridDetalles
       Me.scBuscarDetalles.Properties.FindDelay = 100
       Me.scBuscarDetalles.Properties.NullValuePrompt = "Buscar..."
       Me.scBuscarDetalles.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
       Me.scBuscarDetalles.Properties.ShowSearchButton = False
       Me.scBuscarDetalles.Size = New System.Drawing.Size(295, 26)
       Me.scBuscarDetalles.TabIndex = 2281
       '
       'LabelControl65
       '
       Me.LabelControl65.Appearance.BackColor = System.Drawing.Color.Gainsboro
       Me.LabelControl65.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
       Me.LabelControl65.Appearance.ForeColor = System.Drawing.Color.White
       Me.LabelControl65.Appearance.Options.UseBackColor = True
       Me.LabelControl65.Appearance.Options.UseFont = True
       Me.LabelControl65.Appearance.Options.UseForeColor = True
       Me.LabelControl65.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
       Me.LabelControl65.Dock = System.Windows.Forms.DockStyle.Right
       Me.LabelControl65.Location = New System.Drawing.Point(1765, 3)
       Me.LabelControl65.Name = "LabelControl65"
       Me.LabelControl65.Size = New System.Drawing.Size(1, 456)
       Me.LabelControl65.TabIndex = 1718
       '
       'LabelControl64
       '
       Me.LabelControl64.Appearance.BackColor = System.Drawing.Color.Gainsboro
       Me.LabelControl64.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
       Me.LabelControl64.Appearance.ForeColor = System.Drawing.Color.White
       Me.LabelControl64.Appearance.Options.UseBackColor = True
       Me.LabelControl64.Appearance.Options.UseFont = True
       Me.LabelControl64.Appearance.Options.UseForeColor = True
       Me.LabelControl64.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
       Me.LabelControl64.Dock = System.Windows.Forms.DockStyle.Left
       Me.LabelControl64.Location = New System.Drawing.Point(2, 3)
       Me.LabelControl64.Name = "LabelControl64"
       Me.LabelControl64.Size = New System.Drawing.Size(1, 456)
       Me.LabelControl64.TabIndex = 1717
       '
       'LabelControl60
       '
       Me.LabelControl60.Appearance.BackColor = System.Drawing.Color.Gainsboro
       Me.LabelControl60.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
       Me.LabelControl60.Appearance.ForeColor = System.Drawing.Color.White
       Me.LabelControl60.Appearance.Options.UseBackColor = True
       Me.LabelControl60.Appearance.Options.UseFont = True
       Me.LabelControl60.Appearance.Options.UseForeColor = True
       Me.LabelControl60.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
       Me.LabelControl60.Dock = System.Windows.Forms.DockStyle.Bottom
       Me.LabelControl60.Location = New System.Drawing.Point(2, 459)
       Me.LabelControl60.Name = "LabelControl60"
       Me.LabelControl60.Size = New System.Drawing.Size(1764, 1)
       Me.LabelControl60.TabIndex = 1716
       '
       'LabelControl33
       '
       Me.LabelControl33.Appearance.BackColor = System.Drawing.Color.Gainsboro
       Me.LabelControl33.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
       Me.LabelControl33.Appearance.ForeColor = System.Drawing.Color.White
       Me.LabelControl33.Appearance.Options.UseBackColor = True
       Me.LabelControl33.Appearance.Options.UseFont = True
       Me.LabelControl33.Appearance.Options.UseForeColor = True
       Me.LabelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
       Me.LabelControl33.Dock = System.Windows.Forms.DockStyle.Top
       Me.LabelControl33.Location = New System.Drawing.Point(2, 2)
       Me.LabelControl33.Name = "LabelControl33"
       Me.LabelControl33.Size = New System.Drawing.Size(1764, 1)
       Me.LabelControl33.TabIndex = 1715
       '
       'barDockControlTop
       '
       Me.barDockControlTop.CausesValidation = False
       Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
       Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
       Me.barDockControlTop.Manager = Nothing
       Me.barDockControlTop.Size = New System.Drawing.Size(1768, 0)
       '
       'BarDockControl2
       '
       Me.BarDockControl2.CausesValidation = False
       Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Top
       Me.BarDockControl2.Location = New System.Drawing.Point(0, 0)
       Me.BarDockControl2.Manager = Nothing
       Me.BarDockControl2.Size = New System.Drawing.Size(1768, 0)
       '
       'NavigationPage6
       '
       Me.NavigationPage6.Caption = "NavigationPage6"
       Me.NavigationPage6.Controls.Add(Me.txtCtaContable)
       Me.NavigationPage6.Controls.Add(Me.LabelControl59)
       Me.NavigationPage6.Controls.Add(Me.LabelControl2)
       Me.NavigationPage6.Controls.Add(Me.btnTipoIva)
       Me.NavigationPage6.Controls.Add(Me.LabelControl79)
       Me.NavigationPage6.Controls.Add(Me.btnRecalcularIva)
       Me.NavigationPage6.Controls.Add(Me.chkMonoIva)
       Me.NavigationPage6.Controls.Add(Me.slueTipoIva)
       Me.NavigationPage6.Controls.Add(Me.cboRegiIva)
       Me.NavigationPage6.Controls.Add(Me.CtlResumenIva1)
       Me.NavigationPage6.Name = "NavigationPage6"
       Me.NavigationPage6.Size = New System.Drawing.Size(1768, 462)
       '
       'txtCtaContable
       '
       Me.txtCtaContable.EditValue = ""
       Me.txtCtaContable.Enabled = False
       Me.txtCtaContable.EnterMoveNextControl = True
       Me.txtCtaContable.Location = New System.Drawing.Point(462, 374)
       Me.txtCtaContable.Name = "txtCtaContable"
       Me.txtCtaContable.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.txtCtaContable.Properties.Appearance.Options.UseFont = True
       Me.txtCtaContable.Properties.AutoHeight = False
       Me.txtCtaContable.Properties.ReadOnly = True
       Me.txtCtaContable.Size = New System.Drawing.Size(91, 23)
       Me.txtCtaContable.TabIndex = 1766
       Me.txtCtaContable.Tag = ""
       Me.txtCtaContable.ToolTipTitle = "Cuenta Contable"
       '
       'LabelControl59
       '
       Me.LabelControl59.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.LabelControl59.Appearance.Options.UseFont = True
       Me.LabelControl59.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
       Me.LabelControl59.Location = New System.Drawing.Point(349, 357)
       Me.LabelControl59.Name = "LabelControl59"
       Me.LabelControl59.Size = New System.Drawing.Size(93, 15)
       Me.LabelControl59.TabIndex = 1765
       Me.LabelControl59.Text = "Regimen de I.V.A."
       '
       'LabelControl2
       '
       Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.LabelControl2.Appearance.Options.UseFont = True
       Me.LabelControl2.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
       Me.LabelControl2.Location = New System.Drawing.Point(467, 357)
       Me.LabelControl2.Name = "LabelControl2"
       Me.LabelControl2.Size = New System.Drawing.Size(89, 15)
       Me.LabelControl2.TabIndex = 1763
       Me.LabelControl2.Text = "Cuenta Contable"
       '
       'btnTipoIva
       '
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
       Me.btnTipoIva.TabIndex = 1762
       Me.btnTipoIva.Visible = False
       '
       'LabelControl79
       '
       Me.LabelControl79.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.LabelControl79.Appearance.Options.UseFont = True
       Me.LabelControl79.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
       Me.LabelControl79.Location = New System.Drawing.Point(136, 357)
       Me.LabelControl79.Name = "LabelControl79"
       Me.LabelControl79.Size = New System.Drawing.Size(53, 15)
       Me.LabelControl79.TabIndex = 1761
       Me.LabelControl79.Text = "Tipo I.V.A."
       '
       'btnRecalcularIva
       '
       Me.btnRecalcularIva.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.btnRecalcularIva.Appearance.Options.UseFont = True
       Me.btnRecalcularIva.Appearance.Options.UseTextOptions = True
       Me.btnRecalcularIva.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
       Me.btnRecalcularIva.ImageOptions.SvgImage = CType(resources.GetObject("btnRecalcularIva.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
       Me.btnRecalcularIva.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
       Me.btnRecalcularIva.Location = New System.Drawing.Point(346, 408)
       Me.btnRecalcularIva.Name = "btnRecalcularIva"
       Me.btnRecalcularIva.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
       Me.btnRecalcularIva.Size = New System.Drawing.Size(207, 25)
       Me.btnRecalcularIva.TabIndex = 1760
       Me.btnRecalcularIva.Text = "Recalcular I.V.A. del Documento"
       Me.btnRecalcularIva.ToolTipTitle = "Introducir ó Modificar Línea de Detalle"
       '
       'chkMonoIva
       '
       Me.chkMonoIva.EnterMoveNextControl = True
       Me.chkMonoIva.Location = New System.Drawing.Point(112, 403)
       Me.chkMonoIva.Name = "chkMonoIva"
       Me.chkMonoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.chkMonoIva.Properties.Appearance.Options.UseFont = True
       Me.chkMonoIva.Properties.Appearance.Options.UseTextOptions = True
       Me.chkMonoIva.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
       Me.chkMonoIva.Properties.Caption = "Utilizar el Tipo de I.V.A. del Proveedor para Todos los Artículos del Albarán"
       Me.chkMonoIva.Size = New System.Drawing.Size(226, 34)
       Me.chkMonoIva.TabIndex = 1757
       Me.chkMonoIva.Tag = "bolMonoIva"
       Me.chkMonoIva.ToolTipTitle = "Utilizar el Tipo de I.V.A. del Cliente"
       '
       'slueTipoIva
       '
       Me.slueTipoIva.EditValue = ""
       Me.slueTipoIva.Location = New System.Drawing.Point(110, 374)
       Me.slueTipoIva.Name = "slueTipoIva"
       Me.slueTipoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.slueTipoIva.Properties.Appearance.Options.UseFont = True
       Me.slueTipoIva.Properties.AutoHeight = False
       Me.slueTipoIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
       Me.slueTipoIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
       Me.slueTipoIva.Properties.NullText = ""
       Me.slueTipoIva.Properties.PopupView = Me.slueViewTipoIva
       Me.slueTipoIva.Size = New System.Drawing.Size(228, 23)
       Me.slueTipoIva.TabIndex = 1759
       Me.slueTipoIva.Tag = "numTipoIva"
       Me.slueTipoIva.ToolTipTitle = "Código Tipo de I.V.A."
       '
       'slueViewTipoIva
       '
       Me.slueViewTipoIva.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
       Me.slueViewTipoIva.Name = "slueViewTipoIva"
       Me.slueViewTipoIva.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
       Me.slueViewTipoIva.OptionsSelection.EnableAppearanceFocusedCell = False
       Me.slueViewTipoIva.OptionsView.ShowGroupPanel = False
       '
       'cboRegiIva
       '
       Me.cboRegiIva.EditValue = ""
       Me.cboRegiIva.EnterMoveNextControl = True
       Me.cboRegiIva.Location = New System.Drawing.Point(346, 374)
       Me.cboRegiIva.Name = "cboRegiIva"
       Me.cboRegiIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.cboRegiIva.Properties.Appearance.Options.UseFont = True
       Me.cboRegiIva.Properties.AutoHeight = False
       Me.cboRegiIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
       Me.cboRegiIva.Size = New System.Drawing.Size(106, 23)
       Me.cboRegiIva.TabIndex = 1758
       Me.cboRegiIva.Tag = "strRegiIva"
       Me.cboRegiIva.ToolTipTitle = "Regimen de IVA"
       '
       'CtlResumenIva1
       '
       Me.CtlResumenIva1.BaseImponible = ""
       Me.CtlResumenIva1.Dock = System.Windows.Forms.DockStyle.Fill
       Me.CtlResumenIva1.Location = New System.Drawing.Point(0, 0)
       Me.CtlResumenIva1.Name = "CtlResumenIva1"
       Me.CtlResumenIva1.Portes = ""
       Me.CtlResumenIva1.Size = New System.Drawing.Size(1768, 462)
       Me.CtlResumenIva1.TabIndex = 1756
       Me.CtlResumenIva1.TotalBruto = ""
       Me.CtlResumenIva1.TotalDocumento = ""
       Me.CtlResumenIva1.TotalDto = ""
       Me.CtlResumenIva1.TotalDtoPP = ""
       Me.CtlResumenIva1.TotalGC = ""
       Me.CtlResumenIva1.TotalIva = ""
       Me.CtlResumenIva1.TotalRe = ""
       '
       'NavigationPage1
       '
       Me.NavigationPage1.Caption = "NavigationPage1"
       Me.NavigationPage1.Name = "NavigationPage1"
       Me.NavigationPage1.Size = New System.Drawing.Size(1768, 462)
       '
       'NavigationPage20
       '
       Me.NavigationPage20.Caption = "NavigationPage20"
       Me.NavigationPage20.Name = "NavigationPage20"
       Me.NavigationPage20.Size = New System.Drawing.Size(1768, 462)
       '
       'NavigationPage13
       '
       Me.NavigationPage13.Caption = "NavigationPage13"
       Me.NavigationPage13.Name = "NavigationPage13"
       Me.NavigationPage13.Size = New System.Drawing.Size(1768, 462)
       '
       'NavigationPage21
       '
       Me.NavigationPage21.Caption = "NavigationPage21"
       Me.NavigationPage21.Controls.Add(Me.cboMesNcobro)
       Me.NavigationPage21.Controls.Add(Me.txtDiasCobro2)
       Me.NavigationPage21.Controls.Add(Me.txtDiasCobro1)
       Me.NavigationPage21.Controls.Add(Me.chkCerrado)
       Me.NavigationPage21.Controls.Add(Me.chkAlquiler)
       Me.NavigationPage21.Controls.Add(Me.txtNumeroDoc)
       Me.NavigationPage21.Controls.Add(Me.PanelControl19)
       Me.NavigationPage21.Controls.Add(Me.txtIdEvento)
       Me.NavigationPage21.Name = "NavigationPage21"
       Me.NavigationPage21.Size = New System.Drawing.Size(1768, 462)
       '
       'cboMesNcobro
       '
       Me.cboMesNcobro.EditValue = ""
       Me.cboMesNcobro.EnterMoveNextControl = True
       Me.cboMesNcobro.Location = New System.Drawing.Point(189, 160)
       Me.cboMesNcobro.Name = "cboMesNcobro"
       Me.cboMesNcobro.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
       Me.cboMesNcobro.Properties.Appearance.Options.UseBorderColor = True
       Me.cboMesNcobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
       Me.cboMesNcobro.Size = New System.Drawing.Size(106, 22)
       Me.cboMesNcobro.TabIndex = 1797
       Me.cboMesNcobro.Tag = ""
       Me.cboMesNcobro.ToolTipTitle = "Mes de no Pago"
       '
       'txtDiasCobro2
       '
       Me.txtDiasCobro2.EditValue = ""
       Me.txtDiasCobro2.EnterMoveNextControl = True
       Me.txtDiasCobro2.Location = New System.Drawing.Point(189, 132)
       Me.txtDiasCobro2.Name = "txtDiasCobro2"
       Me.txtDiasCobro2.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
       Me.txtDiasCobro2.Properties.Appearance.Options.UseBorderColor = True
       Me.txtDiasCobro2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
       Me.txtDiasCobro2.Size = New System.Drawing.Size(37, 22)
       Me.txtDiasCobro2.TabIndex = 1796
       Me.txtDiasCobro2.Tag = ""
       Me.txtDiasCobro2.ToolTipTitle = "Día 2 de Pago"
       '
       'txtDiasCobro1
       '
       Me.txtDiasCobro1.EditValue = ""
       Me.txtDiasCobro1.EnterMoveNextControl = True
       Me.txtDiasCobro1.Location = New System.Drawing.Point(189, 104)
       Me.txtDiasCobro1.Name = "txtDiasCobro1"
       Me.txtDiasCobro1.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
       Me.txtDiasCobro1.Properties.Appearance.Options.UseBorderColor = True
       Me.txtDiasCobro1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
       Me.txtDiasCobro1.Size = New System.Drawing.Size(37, 22)
       Me.txtDiasCobro1.TabIndex = 1795
       Me.txtDiasCobro1.Tag = ""
       Me.txtDiasCobro1.ToolTipTitle = "Día 1 de Pago"
       '
       'chkCerrado
       '
       Me.chkCerrado.Enabled = False
       Me.chkCerrado.Location = New System.Drawing.Point(334, 32)
       Me.chkCerrado.Name = "chkCerrado"
       Me.chkCerrado.Properties.Appearance.BackColor = System.Drawing.Color.White
       Me.chkCerrado.Properties.Appearance.Options.UseBackColor = True
       Me.chkCerrado.Properties.Appearance.Options.UseFont = True
       Me.chkCerrado.Properties.AutoWidth = True
       Me.chkCerrado.Properties.Caption = "Cerrado"
       Me.chkCerrado.Properties.ReadOnly = True
       Me.chkCerrado.Size = New System.Drawing.Size(65, 20)
       Me.chkCerrado.TabIndex = 1398
       Me.chkCerrado.Tag = "bolFacturado"
       Me.chkCerrado.Visible = False
       '
       'chkAlquiler
       '
       Me.chkAlquiler.Enabled = False
       Me.chkAlquiler.Location = New System.Drawing.Point(239, 34)
       Me.chkAlquiler.Name = "chkAlquiler"
       Me.chkAlquiler.Properties.Appearance.Options.UseFont = True
       Me.chkAlquiler.Properties.Appearance.Options.UseTextOptions = True
       Me.chkAlquiler.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
       Me.chkAlquiler.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
       Me.chkAlquiler.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
       Me.chkAlquiler.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
       Me.chkAlquiler.Properties.AppearanceDisabled.Options.UseForeColor = True
       Me.chkAlquiler.Properties.AutoWidth = True
       Me.chkAlquiler.Properties.Caption = "ALQUILER"
       Me.chkAlquiler.Properties.ReadOnly = True
       Me.chkAlquiler.Size = New System.Drawing.Size(73, 20)
       Me.chkAlquiler.TabIndex = 1135
       Me.chkAlquiler.Tag = "bolAlquiler"
       Me.chkAlquiler.Visible = False
       '
       'txtNumeroDoc
       '
       Me.txtNumeroDoc.EditValue = ""
       Me.txtNumeroDoc.EnterMoveNextControl = True
       Me.txtNumeroDoc.Location = New System.Drawing.Point(499, 30)
       Me.txtNumeroDoc.Name = "txtNumeroDoc"
       Me.txtNumeroDoc.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
       Me.txtNumeroDoc.Properties.Appearance.Options.UseBorderColor = True
       Me.txtNumeroDoc.Size = New System.Drawing.Size(40, 22)
       Me.txtNumeroDoc.TabIndex = 1176
       Me.txtNumeroDoc.Tag = "strNumPedido"
       Me.txtNumeroDoc.Visible = False
       '
       'PanelControl19
       '
       Me.PanelControl19.Controls.Add(Me.lblPesoRef)
       Me.PanelControl19.Controls.Add(Me.lblUniCaja)
       Me.PanelControl19.Controls.Add(Me.lblMinimoVenta)
       Me.PanelControl19.Controls.Add(Me.lblMinimoCompra)
       Me.PanelControl19.Controls.Add(Me.lblUndMedi)
       Me.PanelControl19.Location = New System.Drawing.Point(323, 142)
       Me.PanelControl19.Name = "PanelControl19"
       Me.PanelControl19.Size = New System.Drawing.Size(150, 79)
       Me.PanelControl19.TabIndex = 1715
       '
       'lblPesoRef
       '
       Me.lblPesoRef.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.lblPesoRef.Appearance.ForeColor = System.Drawing.Color.Brown
       Me.lblPesoRef.Appearance.Options.UseFont = True
       Me.lblPesoRef.Appearance.Options.UseForeColor = True
       Me.lblPesoRef.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
       Me.lblPesoRef.Dock = System.Windows.Forms.DockStyle.Top
       Me.lblPesoRef.Location = New System.Drawing.Point(2, 62)
       Me.lblPesoRef.Name = "lblPesoRef"
       Me.lblPesoRef.Size = New System.Drawing.Size(0, 15)
       Me.lblPesoRef.TabIndex = 1639
       '
       'lblUniCaja
       '
       Me.lblUniCaja.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.lblUniCaja.Appearance.ForeColor = System.Drawing.Color.DarkOliveGreen
       Me.lblUniCaja.Appearance.Options.UseFont = True
       Me.lblUniCaja.Appearance.Options.UseForeColor = True
       Me.lblUniCaja.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
       Me.lblUniCaja.Dock = System.Windows.Forms.DockStyle.Top
       Me.lblUniCaja.Location = New System.Drawing.Point(2, 47)
       Me.lblUniCaja.Name = "lblUniCaja"
       Me.lblUniCaja.Size = New System.Drawing.Size(0, 15)
       Me.lblUniCaja.TabIndex = 1635
       '
       'lblMinimoVenta
       '
       Me.lblMinimoVenta.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.lblMinimoVenta.Appearance.ForeColor = System.Drawing.Color.DarkOliveGreen
       Me.lblMinimoVenta.Appearance.Options.UseFont = True
       Me.lblMinimoVenta.Appearance.Options.UseForeColor = True
       Me.lblMinimoVenta.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
       Me.lblMinimoVenta.Dock = System.Windows.Forms.DockStyle.Top
       Me.lblMinimoVenta.Location = New System.Drawing.Point(2, 32)
       Me.lblMinimoVenta.Name = "lblMinimoVenta"
       Me.lblMinimoVenta.Size = New System.Drawing.Size(0, 15)
       Me.lblMinimoVenta.TabIndex = 1627
       '
       'lblMinimoCompra
       '
       Me.lblMinimoCompra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.lblMinimoCompra.Appearance.ForeColor = System.Drawing.Color.DarkOliveGreen
       Me.lblMinimoCompra.Appearance.Options.UseFont = True
       Me.lblMinimoCompra.Appearance.Options.UseForeColor = True
       Me.lblMinimoCompra.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
       Me.lblMinimoCompra.Dock = System.Windows.Forms.DockStyle.Top
       Me.lblMinimoCompra.Location = New System.Drawing.Point(2, 17)
       Me.lblMinimoCompra.Name = "lblMinimoCompra"
       Me.lblMinimoCompra.Size = New System.Drawing.Size(0, 15)
       Me.lblMinimoCompra.TabIndex = 1626
       '
       'lblUndMedi
       '
       Me.lblUndMedi.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.lblUndMedi.Appearance.ForeColor = System.Drawing.Color.Brown
       Me.lblUndMedi.Appearance.Options.UseFont = True
       Me.lblUndMedi.Appearance.Options.UseForeColor = True
       Me.lblUndMedi.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
       Me.lblUndMedi.Dock = System.Windows.Forms.DockStyle.Top
       Me.lblUndMedi.Location = New System.Drawing.Point(2, 2)
       Me.lblUndMedi.Name = "lblUndMedi"
       Me.lblUndMedi.Size = New System.Drawing.Size(0, 15)
       Me.lblUndMedi.TabIndex = 1640
       '
       'txtIdEvento
       '
       Me.txtIdEvento.EditValue = ""
       Me.txtIdEvento.Enabled = False
       Me.txtIdEvento.EnterMoveNextControl = True
       Me.txtIdEvento.Location = New System.Drawing.Point(425, 31)
       Me.txtIdEvento.Name = "txtIdEvento"
       Me.txtIdEvento.Properties.AccessibleName = "Entero"
       Me.txtIdEvento.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
       Me.txtIdEvento.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
       Me.txtIdEvento.Properties.Appearance.Options.UseBackColor = True
       Me.txtIdEvento.Properties.Appearance.Options.UseBorderColor = True
       Me.txtIdEvento.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
       Me.txtIdEvento.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
       Me.txtIdEvento.Properties.ReadOnly = True
       Me.txtIdEvento.Size = New System.Drawing.Size(42, 22)
       Me.txtIdEvento.TabIndex = 1395
       Me.txtIdEvento.Tag = "numIdEvento"
       Me.txtIdEvento.ToolTipTitle = "Código"
       Me.txtIdEvento.Visible = False
       '
       'NavigationPage11
       '
       Me.NavigationPage11.Caption = "NavigationPage11"
       Me.NavigationPage11.Controls.Add(Me.PanelControl9)
       Me.NavigationPage11.Name = "NavigationPage11"
       Me.NavigationPage11.Size = New System.Drawing.Size(1768, 462)
       '
       'PanelControl9
       '
       Me.PanelControl9.Appearance.BackColor = System.Drawing.Color.White
       Me.PanelControl9.Appearance.Options.UseBackColor = True
       Me.PanelControl9.Controls.Add(Me.lstProcesos)
       Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Fill
       Me.PanelControl9.Location = New System.Drawing.Point(0, 0)
       Me.PanelControl9.Name = "PanelControl9"
       Me.PanelControl9.Size = New System.Drawing.Size(1768, 462)
       Me.PanelControl9.TabIndex = 1850
       '
       'lstProcesos
       '
       Me.lstProcesos.Appearance.BorderColor = System.Drawing.Color.Gainsboro
       Me.lstProcesos.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
       Me.lstProcesos.Appearance.Options.UseBorderColor = True
       Me.lstProcesos.Appearance.Options.UseFont = True
       Me.lstProcesos.Location = New System.Drawing.Point(37, 28)
       Me.lstProcesos.Name = "lstProcesos"
       Me.lstProcesos.Size = New System.Drawing.Size(1680, 431)
       Me.lstProcesos.TabIndex = 1845
       '
       'NavigationFramePie
       '
       Me.NavigationFramePie.Controls.Add(Me.NavigationPage3)
       Me.NavigationFramePie.Controls.Add(Me.NavigationPage4)
       Me.NavigationFramePie.Controls.Add(Me.NavigationPage17)
       Me.NavigationFramePie.Dock = System.Windows.Forms.DockStyle.Bottom
       Me.NavigationFramePie.Location = New System.Drawing.Point(160, 874)
       Me.NavigationFramePie.Name = "NavigationFramePie"
       Me.NavigationFramePie.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage3, Me.NavigationPage4, Me.NavigationPage17})
       Me.NavigationFramePie.SelectedPage = Me.NavigationPage3
       Me.NavigationFramePie.Size = New System.Drawing.Size(1768, 65)
       Me.NavigationFramePie.TabIndex = 1812
       Me.NavigationFramePie.Tag = "HOLA"
       Me.NavigationFramePie.Text = "NavigationFrame2"
       Me.NavigationFramePie.TransitionAnimationProperties.FrameCount = 250
       Me.NavigationFramePie.TransitionAnimationProperties.FrameInterval = 2500
       Me.NavigationFramePie.Visible = False
       '
       'NavigationPage3
       '
       Me.NavigationPage3.Caption = "NavigationPage3"
       Me.NavigationPage3.Controls.Add(Me.lblInfoRet)
       Me.NavigationPage3.Controls.Add(Me.chkDtoPorImp)
       Me.NavigationPage3.Controls.Add(Me.txtImporteTotal)
       Me.NavigationPage3.Controls.Add(Me.txtTotalIva)
       Me.NavigationPage3.Controls.Add(Me.txtTotalRe)
       Me.NavigationPage3.Controls.Add(Me.txtBaseImponible)
       Me.NavigationPage3.Controls.Add(Me.txtImpDtoComercial)
       Me.NavigationPage3.Controls.Add(Me.txtDtoMaterial)
       Me.NavigationPage3.Controls.Add(Me.txtPorDtoComerial)
       Me.NavigationPage3.Controls.Add(Me.txtPortes)
       Me.NavigationPage3.Controls.Add(Me.txtImpBruto)
       Me.NavigationPage3.Controls.Add(Me.txtTotVatios)
       Me.NavigationPage3.Controls.Add(Me.txtBultos)
       Me.NavigationPage3.Controls.Add(Me.txtPeso)
       Me.NavigationPage3.Name = "NavigationPage3"
       Me.NavigationPage3.Size = New System.Drawing.Size(1768, 65)
       '
       'lblInfoRet
       '
       Me.lblInfoRet.AccessibleName = "NOCAMBIAR"
       Me.lblInfoRet.Appearance.BackColor = System.Drawing.Color.Red
       Me.lblInfoRet.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.lblInfoRet.Appearance.ForeColor = System.Drawing.Color.White
       Me.lblInfoRet.Appearance.Options.UseBackColor = True
       Me.lblInfoRet.Appearance.Options.UseFont = True
       Me.lblInfoRet.Appearance.Options.UseForeColor = True
       Me.lblInfoRet.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
       Me.lblInfoRet.Location = New System.Drawing.Point(1069, 35)
       Me.lblInfoRet.Name = "lblInfoRet"
       Me.lblInfoRet.Size = New System.Drawing.Size(0, 15)
       Me.lblInfoRet.TabIndex = 2302
       '
       'chkDtoPorImp
       '
       Me.chkDtoPorImp.Location = New System.Drawing.Point(1015, 27)
       Me.chkDtoPorImp.Name = "chkDtoPorImp"
       Me.chkDtoPorImp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
       Me.chkDtoPorImp.Properties.Appearance.Options.UseFont = True
       Me.chkDtoPorImp.Properties.Appearance.Options.UseTextOptions = True
       Me.chkDtoPorImp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
       Me.chkDtoPorImp.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
       Me.chkDtoPorImp.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    End Sub

End Class
