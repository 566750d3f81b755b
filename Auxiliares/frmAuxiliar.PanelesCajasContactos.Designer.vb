Partial Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAuxiliar))
        Me.lblInfoGrupos.Name = "lblInfoGrupos"
        Me.lblInfoGrupos.Size = New System.Drawing.Size(478, 15)
        Me.lblInfoGrupos.TabIndex = 2244
        Me.lblInfoGrupos.Text = "* Debe Configurar los Formatos de Impresión para que la Opción No Imprimir Funcion" &
    "e"
        Me.lblInfoGrupos.Visible = False
        '
        'ctlBuscar
        '
        Me.ctlBuscar.Location = New System.Drawing.Point(27, 8)
        Me.ctlBuscar.Name = "ctlBuscar"
        Me.ctlBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ctlBuscar.Properties.Appearance.Options.UseFont = True
        Me.ctlBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions7.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions7.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem5.Text = "Activar Filtros"
        ToolTipItem5.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions8.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions8.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem6.Text = "Exportar a Excel"
        ToolTipItem6.Text = "Exporta la Rejilla a Excel"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        EditorButtonImageOptions9.ImageUri.Uri = "Save"
        EditorButtonImageOptions9.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem7.Text = "Guardar Rejilla"
        ToolTipItem7.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        EditorButtonImageOptions10.SvgImage = CType(resources.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions10.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem8.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem8.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem8.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado " &
    "Original"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        EditorButtonImageOptions11.SvgImage = CType(resources.GetObject("EditorButtonImageOptions11.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions11.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem9.Text = "Agrupar Celdas"
        ToolTipItem9.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem9.Text = "Combina las Celdas de igual Valor"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        EditorButtonImageOptions12.Image = CType(resources.GetObject("EditorButtonImageOptions12.Image"), System.Drawing.Image)
        ToolTipTitleItem10.Text = "Quitar Filtros"
        ToolTipItem10.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem10.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.ctlBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.ctlBuscar.Properties.FindDelay = 100
        Me.ctlBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar.Properties.ShowDefaultButtonsMode = CType(2, DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode)
        Me.ctlBuscar.Properties.ShowSearchButton = False
        Me.ctlBuscar.Size = New System.Drawing.Size(260, 26)
        Me.ctlBuscar.TabIndex = 2243
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.lblNombreVentana)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(170, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1130, 65)
        Me.PanelControl3.TabIndex = 1756
        '
        'lblNombreVentana
        '
        Me.lblNombreVentana.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblNombreVentana.Appearance.Options.UseFont = True
        Me.lblNombreVentana.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.lblNombreVentana.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblNombreVentana.Location = New System.Drawing.Point(2, 2)
        Me.lblNombreVentana.Name = "lblNombreVentana"
        Me.lblNombreVentana.Size = New System.Drawing.Size(1106, 61)
        Me.lblNombreVentana.TabIndex = 1700
        '
        'GroupControlDe2
        '
        Me.GroupControlDe2.Controls.Add(Me.LabelControl97)
        Me.GroupControlDe2.Controls.Add(Me.txtPrecioTecnico)
        Me.GroupControlDe2.Controls.Add(Me.LabelControl4)
        Me.GroupControlDe2.Controls.Add(Me.LabelControl5)
        Me.GroupControlDe2.Controls.Add(Me.txtNombre)
        Me.GroupControlDe2.Controls.Add(Me.txtCodigo)
        Me.GroupControlDe2.Location = New System.Drawing.Point(197, 103)
        Me.GroupControlDe2.Name = "GroupControlDe2"
        Me.GroupControlDe2.Size = New System.Drawing.Size(66, 74)
        Me.GroupControlDe2.TabIndex = 1737
        Me.GroupControlDe2.Visible = False
        '
        'LabelControl97
        '
        Me.LabelControl97.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl97.Appearance.Options.UseFont = True
        Me.LabelControl97.Location = New System.Drawing.Point(625, 11)
        Me.LabelControl97.Name = "LabelControl97"
        Me.LabelControl97.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl97.TabIndex = 41
        Me.LabelControl97.Text = "Precio"
        '
        'txtPrecioTecnico
        '
        Me.txtPrecioTecnico.EditValue = 0
        Me.txtPrecioTecnico.EnterMoveNextControl = True
        Me.txtPrecioTecnico.Location = New System.Drawing.Point(599, 28)
        Me.txtPrecioTecnico.Name = "txtPrecioTecnico"
        Me.txtPrecioTecnico.Properties.AccessibleName = "Precio"
        Me.txtPrecioTecnico.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioTecnico.Properties.Appearance.Options.UseFont = True
        Me.txtPrecioTecnico.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecioTecnico.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecioTecnico.Properties.AutoHeight = False
        Me.txtPrecioTecnico.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrecioTecnico.Properties.NullText = "0"
        Me.txtPrecioTecnico.Size = New System.Drawing.Size(63, 23)
        Me.txtPrecioTecnico.TabIndex = 40
        Me.txtPrecioTecnico.Tag = ""
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(105, 11)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "Nombre"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(16, 11)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl5.TabIndex = 2
        Me.LabelControl5.Text = "Código"
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(103, 28)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Size = New System.Drawing.Size(490, 23)
        Me.txtNombre.TabIndex = 39
        '
        'txtCodigo
        '
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(16, 28)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(85, 23)
        Me.txtCodigo.TabIndex = 38
        '
        'GroupControlCajas
        '
        Me.GroupControlCajas.Controls.Add(Me.LabelControl91)
        Me.GroupControlCajas.Controls.Add(Me.txtCuentaCaja)
        Me.GroupControlCajas.Controls.Add(Me.LabelControl92)
        Me.GroupControlCajas.Controls.Add(Me.txtNombreCaja)
        Me.GroupControlCajas.Controls.Add(Me.LabelControl94)
        Me.GroupControlCajas.Controls.Add(Me.txtIdCaja)
        Me.GroupControlCajas.Location = New System.Drawing.Point(811, 103)
        Me.GroupControlCajas.Name = "GroupControlCajas"
        Me.GroupControlCajas.Size = New System.Drawing.Size(53, 74)
        Me.GroupControlCajas.TabIndex = 1751
        Me.GroupControlCajas.Visible = False
        '
        'LabelControl91
        '
        Me.LabelControl91.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl91.Appearance.Options.UseFont = True
        Me.LabelControl91.Location = New System.Drawing.Point(605, 11)
        Me.LabelControl91.Name = "LabelControl91"
        Me.LabelControl91.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl91.TabIndex = 7
        Me.LabelControl91.Text = "Cuenta"
        '
        'txtCuentaCaja
        '
        Me.txtCuentaCaja.Location = New System.Drawing.Point(603, 28)
        Me.txtCuentaCaja.Name = "txtCuentaCaja"
        Me.txtCuentaCaja.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCuentaCaja.Properties.Appearance.Options.UseFont = True
        Me.txtCuentaCaja.Properties.AutoHeight = False
        Me.txtCuentaCaja.Size = New System.Drawing.Size(150, 23)
        Me.txtCuentaCaja.TabIndex = 2
        '
        'LabelControl92
        '
        Me.LabelControl92.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl92.Appearance.Options.UseFont = True
        Me.LabelControl92.Location = New System.Drawing.Point(109, 11)
        Me.LabelControl92.Name = "LabelControl92"
        Me.LabelControl92.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl92.TabIndex = 5
        Me.LabelControl92.Text = "Nombre"
        '
        'txtNombreCaja
        '
        Me.txtNombreCaja.EnterMoveNextControl = True
        Me.txtNombreCaja.Location = New System.Drawing.Point(105, 28)
        Me.txtNombreCaja.Name = "txtNombreCaja"
        Me.txtNombreCaja.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNombreCaja.Properties.Appearance.Options.UseFont = True
        Me.txtNombreCaja.Properties.AutoHeight = False
        Me.txtNombreCaja.Size = New System.Drawing.Size(492, 23)
        Me.txtNombreCaja.TabIndex = 1
        '
        'LabelControl94
        '
        Me.LabelControl94.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl94.Appearance.Options.UseFont = True
        Me.LabelControl94.Location = New System.Drawing.Point(16, 11)
        Me.LabelControl94.Name = "LabelControl94"
        Me.LabelControl94.Size = New System.Drawing.Size(11, 15)
        Me.LabelControl94.TabIndex = 2
        Me.LabelControl94.Text = "ID"
        '
        'txtIdCaja
        '
        Me.txtIdCaja.EnterMoveNextControl = True
        Me.txtIdCaja.Location = New System.Drawing.Point(16, 28)
        Me.txtIdCaja.Name = "txtIdCaja"
        Me.txtIdCaja.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIdCaja.Properties.Appearance.Options.UseFont = True
        Me.txtIdCaja.Properties.AutoHeight = False
        Me.txtIdCaja.Properties.ReadOnly = True
        Me.txtIdCaja.Size = New System.Drawing.Size(85, 23)
        Me.txtIdCaja.TabIndex = 0
        '
        'GroupControlCoef
        '
        Me.GroupControlCoef.Controls.Add(Me.txtCoeficiente)
        Me.GroupControlCoef.Controls.Add(Me.txtDiasCoef)
        Me.GroupControlCoef.Controls.Add(Me.LabelControl95)
        Me.GroupControlCoef.Controls.Add(Me.LabelControl96)
        Me.GroupControlCoef.Location = New System.Drawing.Point(543, 103)
        Me.GroupControlCoef.Name = "GroupControlCoef"
        Me.GroupControlCoef.Size = New System.Drawing.Size(53, 74)
        Me.GroupControlCoef.TabIndex = 1753
        Me.GroupControlCoef.Visible = False
        '
        'txtCoeficiente
        '
        Me.txtCoeficiente.EditValue = "0"
        Me.txtCoeficiente.Location = New System.Drawing.Point(85, 28)
        Me.txtCoeficiente.Name = "txtCoeficiente"
        Me.txtCoeficiente.Properties.AccessibleName = "Cantidad"
        Me.txtCoeficiente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCoeficiente.Properties.Appearance.Options.UseFont = True
        Me.txtCoeficiente.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCoeficiente.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCoeficiente.Properties.AutoHeight = False
        Me.txtCoeficiente.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCoeficiente.Properties.NullText = "0"
        Me.txtCoeficiente.Size = New System.Drawing.Size(57, 23)
        Me.txtCoeficiente.TabIndex = 28
        Me.txtCoeficiente.Tag = ""
        '
        'txtDiasCoef
        '
        Me.txtDiasCoef.EditValue = "0"
        Me.txtDiasCoef.EnterMoveNextControl = True
        Me.txtDiasCoef.Location = New System.Drawing.Point(16, 28)
        Me.txtDiasCoef.Name = "txtDiasCoef"
        Me.txtDiasCoef.Properties.AccessibleName = "Cantidad"
        Me.txtDiasCoef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDiasCoef.Properties.Appearance.Options.UseFont = True
        Me.txtDiasCoef.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDiasCoef.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDiasCoef.Properties.AutoHeight = False
        Me.txtDiasCoef.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDiasCoef.Properties.NullText = "0"
        Me.txtDiasCoef.Size = New System.Drawing.Size(57, 23)
        Me.txtDiasCoef.TabIndex = 27
        Me.txtDiasCoef.Tag = ""
        '
        'LabelControl95
        '
        Me.LabelControl95.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl95.Appearance.Options.UseFont = True
        Me.LabelControl95.Location = New System.Drawing.Point(82, 11)
        Me.LabelControl95.Name = "LabelControl95"
        Me.LabelControl95.Size = New System.Drawing.Size(60, 15)
        Me.LabelControl95.TabIndex = 3
        Me.LabelControl95.Text = "Coeficiente"
        '
        'LabelControl96
        '
        Me.LabelControl96.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl96.Appearance.Options.UseFont = True
        Me.LabelControl96.Location = New System.Drawing.Point(16, 11)
        Me.LabelControl96.Name = "LabelControl96"
        Me.LabelControl96.Size = New System.Drawing.Size(22, 15)
        Me.LabelControl96.TabIndex = 2
        Me.LabelControl96.Text = "Días"
        '
        'GroupControlAsistencias
        '
        Me.GroupControlAsistencias.Controls.Add(Me.LabelControl98)
        Me.GroupControlAsistencias.Controls.Add(Me.LabelControl99)
        Me.GroupControlAsistencias.Controls.Add(Me.txtNombreAsitencias)
        Me.GroupControlAsistencias.Controls.Add(Me.txtCdAsistencia)
        Me.GroupControlAsistencias.Controls.Add(Me.chkBloquearDiasEvento)
        Me.GroupControlAsistencias.Location = New System.Drawing.Point(448, 523)
        Me.GroupControlAsistencias.Name = "GroupControlAsistencias"
        Me.GroupControlAsistencias.Size = New System.Drawing.Size(807, 74)
        Me.GroupControlAsistencias.TabIndex = 1754
        Me.GroupControlAsistencias.Visible = False
        '
        'LabelControl98
        '
        Me.LabelControl98.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl98.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl98.Appearance.Options.UseFont = True
        Me.LabelControl98.Appearance.Options.UseForeColor = True
        Me.LabelControl98.Location = New System.Drawing.Point(107, 11)
        Me.LabelControl98.Name = "LabelControl98"
        Me.LabelControl98.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl98.TabIndex = 3
        Me.LabelControl98.Text = "Nombre"
        '
        'LabelControl99
        '
        Me.LabelControl99.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl99.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl99.Appearance.Options.UseFont = True
        Me.LabelControl99.Appearance.Options.UseForeColor = True
        Me.LabelControl99.Location = New System.Drawing.Point(16, 11)
        Me.LabelControl99.Name = "LabelControl99"
        Me.LabelControl99.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl99.TabIndex = 2
        Me.LabelControl99.Text = "Código"
        '
        'txtNombreAsitencias
        '
        Me.txtNombreAsitencias.EnterMoveNextControl = True
        Me.txtNombreAsitencias.Location = New System.Drawing.Point(105, 28)
        Me.txtNombreAsitencias.Name = "txtNombreAsitencias"
        Me.txtNombreAsitencias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNombreAsitencias.Properties.Appearance.Options.UseFont = True
        Me.txtNombreAsitencias.Properties.AutoHeight = False
        Me.txtNombreAsitencias.Size = New System.Drawing.Size(334, 23)
        Me.txtNombreAsitencias.TabIndex = 36
        '
        'txtCdAsistencia
        '
        Me.txtCdAsistencia.EnterMoveNextControl = True
        Me.txtCdAsistencia.Location = New System.Drawing.Point(16, 28)
        Me.txtCdAsistencia.Name = "txtCdAsistencia"
        Me.txtCdAsistencia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCdAsistencia.Properties.Appearance.Options.UseFont = True
        Me.txtCdAsistencia.Properties.AutoHeight = False
        Me.txtCdAsistencia.Properties.ReadOnly = True
        Me.txtCdAsistencia.Size = New System.Drawing.Size(85, 23)
        Me.txtCdAsistencia.TabIndex = 35
        '
        'GCEtapasCRM
        '
        Me.GCEtapasCRM.Controls.Add(Me.txtIdCRM)
        Me.GCEtapasCRM.Controls.Add(Me.txtCalendarioCRM)
        Me.GCEtapasCRM.Controls.Add(Me.Label6)
        Me.GCEtapasCRM.Controls.Add(Me.txtNombreGrupoCRM)
        Me.GCEtapasCRM.Controls.Add(Me.Label1)
        Me.GCEtapasCRM.Controls.Add(Me.rgOpcionTamañoCRM)
        Me.GCEtapasCRM.Location = New System.Drawing.Point(409, 103)
        Me.GCEtapasCRM.Name = "GCEtapasCRM"
        Me.GCEtapasCRM.Size = New System.Drawing.Size(53, 74)
        Me.GCEtapasCRM.TabIndex = 1762
        Me.GCEtapasCRM.Visible = False
        '
        'txtIdCRM
        '
        Me.txtIdCRM.EnterMoveNextControl = True
        Me.txtIdCRM.Location = New System.Drawing.Point(148, 5)
        Me.txtIdCRM.Name = "txtIdCRM"
        Me.txtIdCRM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIdCRM.Properties.Appearance.Options.UseFont = True
        Me.txtIdCRM.Properties.AutoHeight = False
        Me.txtIdCRM.Properties.ReadOnly = True
        Me.txtIdCRM.Size = New System.Drawing.Size(85, 23)
        Me.txtIdCRM.TabIndex = 1643
        Me.txtIdCRM.Visible = False
        '
        'txtCalendarioCRM
        '
        Me.txtCalendarioCRM.Location = New System.Drawing.Point(269, 28)
        Me.txtCalendarioCRM.Name = "txtCalendarioCRM"
        Me.txtCalendarioCRM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCalendarioCRM.Properties.Appearance.Options.UseFont = True
        Me.txtCalendarioCRM.Properties.AutoHeight = False
        Me.txtCalendarioCRM.Size = New System.Drawing.Size(244, 23)
        Me.txtCalendarioCRM.TabIndex = 1640
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label6.Location = New System.Drawing.Point(271, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(157, 15)
        Me.Label6.TabIndex = 1639
        Me.Label6.Text = "Calendario Google Asociado"
        '
        'txtNombreGrupoCRM
        '
        Me.txtNombreGrupoCRM.Location = New System.Drawing.Point(16, 28)
        Me.txtNombreGrupoCRM.Name = "txtNombreGrupoCRM"
        Me.txtNombreGrupoCRM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNombreGrupoCRM.Properties.Appearance.Options.UseFont = True
        Me.txtNombreGrupoCRM.Properties.AutoHeight = False
        Me.txtNombreGrupoCRM.Size = New System.Drawing.Size(244, 23)
        Me.txtNombreGrupoCRM.TabIndex = 1637
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(16, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 15)
        Me.Label1.TabIndex = 1629
        Me.Label1.Text = "Nombre de la Etapa:"
        '
        'rgOpcionTamañoCRM
        '
        Me.rgOpcionTamañoCRM.Location = New System.Drawing.Point(533, 13)
        Me.rgOpcionTamañoCRM.Name = "rgOpcionTamañoCRM"
        Me.rgOpcionTamañoCRM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.rgOpcionTamañoCRM.Properties.Appearance.Options.UseFont = True
        Me.rgOpcionTamañoCRM.Properties.Columns = 2
        Me.rgOpcionTamañoCRM.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Tamaño Pequeño"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Tamaño Grande")})
        Me.rgOpcionTamañoCRM.Size = New System.Drawing.Size(279, 37)
        Me.rgOpcionTamañoCRM.TabIndex = 1633
        '
        'GroupControlPEGRSGR
        '
        Me.GroupControlPEGRSGR.Controls.Add(Me.LabelControl54)
        Me.GroupControlPEGRSGR.Controls.Add(Me.LabelControl61)
        Me.GroupControlPEGRSGR.Controls.Add(Me.txtNombrePEGRSGR)
        Me.GroupControlPEGRSGR.Controls.Add(Me.txtCodigoPEGRSGR)
        Me.GroupControlPEGRSGR.Location = New System.Drawing.Point(342, 103)
        Me.GroupControlPEGRSGR.Name = "GroupControlPEGRSGR"
        Me.GroupControlPEGRSGR.Size = New System.Drawing.Size(53, 74)
        Me.GroupControlPEGRSGR.TabIndex = 1744
        Me.GroupControlPEGRSGR.Visible = False
        '
        'LabelControl54
        '
        Me.LabelControl54.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl54.Appearance.Options.UseFont = True
        Me.LabelControl54.Location = New System.Drawing.Point(104, 11)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl54.TabIndex = 3
        Me.LabelControl54.Text = "Nombre"
        '
        'LabelControl61
        '
        Me.LabelControl61.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl61.Appearance.Options.UseFont = True
        Me.LabelControl61.Location = New System.Drawing.Point(16, 11)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl61.TabIndex = 2
        Me.LabelControl61.Text = "Código"
        '
        'txtNombrePEGRSGR
        '
        Me.txtNombrePEGRSGR.Location = New System.Drawing.Point(102, 28)
        Me.txtNombrePEGRSGR.Name = "txtNombrePEGRSGR"
        Me.txtNombrePEGRSGR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNombrePEGRSGR.Properties.Appearance.Options.UseFont = True
        Me.txtNombrePEGRSGR.Properties.AutoHeight = False
        Me.txtNombrePEGRSGR.Size = New System.Drawing.Size(422, 23)
        Me.txtNombrePEGRSGR.TabIndex = 1
        '
        'txtCodigoPEGRSGR
        '
        Me.txtCodigoPEGRSGR.EnterMoveNextControl = True
        Me.txtCodigoPEGRSGR.Location = New System.Drawing.Point(16, 28)
        Me.txtCodigoPEGRSGR.Name = "txtCodigoPEGRSGR"
        Me.txtCodigoPEGRSGR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodigoPEGRSGR.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoPEGRSGR.Properties.AutoHeight = False
        Me.txtCodigoPEGRSGR.Size = New System.Drawing.Size(85, 23)
        Me.txtCodigoPEGRSGR.TabIndex = 0
        '
        'GroupControlContactos
        '
        Me.GroupControlContactos.Controls.Add(Me.LabelControl55)
        Me.GroupControlContactos.Controls.Add(Me.txtIDCto)
        Me.GroupControlContactos.Controls.Add(Me.txtTipo)
        Me.GroupControlContactos.Controls.Add(Me.txtCodigoCCCPCT)
        Me.GroupControlContactos.Controls.Add(Me.LabelControl56)
        Me.GroupControlContactos.Controls.Add(Me.LabelControl60)
        Me.GroupControlContactos.Controls.Add(Me.txtCargo)
        Me.GroupControlContactos.Controls.Add(Me.LabelControl59)
        Me.GroupControlContactos.Controls.Add(Me.LabelControl57)
        Me.GroupControlContactos.Controls.Add(Me.txtNombreCCCPCT)
        Me.GroupControlContactos.Controls.Add(Me.txtNumero)
        Me.GroupControlContactos.Controls.Add(Me.LabelControl58)
        Me.GroupControlContactos.Location = New System.Drawing.Point(853, 233)
        Me.GroupControlContactos.Name = "GroupControlContactos"
        Me.GroupControlContactos.Size = New System.Drawing.Size(50, 109)
        Me.GroupControlContactos.TabIndex = 1749
        Me.GroupControlContactos.Visible = False
        '
        'LabelControl55
        '
        Me.LabelControl55.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl55.Appearance.Options.UseFont = True
        Me.LabelControl55.Location = New System.Drawing.Point(658, 11)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(23, 15)
        Me.LabelControl55.TabIndex = 11
        Me.LabelControl55.Text = "Tipo"
        '
        'txtIDCto
        '
        Me.txtIDCto.EnterMoveNextControl = True
        Me.txtIDCto.Location = New System.Drawing.Point(16, 28)
        Me.txtIDCto.Name = "txtIDCto"
        Me.txtIDCto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIDCto.Properties.Appearance.Options.UseFont = True
        Me.txtIDCto.Properties.AutoHeight = False
        Me.txtIDCto.Properties.ReadOnly = True
        Me.txtIDCto.Size = New System.Drawing.Size(85, 23)
        Me.txtIDCto.TabIndex = 0
        '
        'txtTipo
        '
        Me.txtTipo.Location = New System.Drawing.Point(658, 28)
        Me.txtTipo.Name = "txtTipo"
        Me.txtTipo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTipo.Properties.Appearance.Options.UseFont = True
        Me.txtTipo.Properties.AutoHeight = False
        Me.txtTipo.Size = New System.Drawing.Size(108, 23)
        Me.txtTipo.TabIndex = 5
        '
        'txtCodigoCCCPCT
        '
        Me.txtCodigoCCCPCT.Enabled = False
        Me.txtCodigoCCCPCT.EnterMoveNextControl = True
        Me.txtCodigoCCCPCT.Location = New System.Drawing.Point(105, 28)
        Me.txtCodigoCCCPCT.Name = "txtCodigoCCCPCT"
        Me.txtCodigoCCCPCT.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodigoCCCPCT.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoCCCPCT.Properties.AutoHeight = False
        Me.txtCodigoCCCPCT.Properties.ReadOnly = True
        Me.txtCodigoCCCPCT.Size = New System.Drawing.Size(101, 23)
        Me.txtCodigoCCCPCT.TabIndex = 1
        '
        'LabelControl56
        '
        Me.LabelControl56.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl56.Appearance.Options.UseFont = True
        Me.LabelControl56.Location = New System.Drawing.Point(486, 54)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(32, 15)
        Me.LabelControl56.TabIndex = 9
        Me.LabelControl56.Text = "Cargo"
        '
        'LabelControl60
        '
        Me.LabelControl60.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl60.Appearance.Options.UseFont = True
        Me.LabelControl60.Location = New System.Drawing.Point(16, 11)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(63, 15)
        Me.LabelControl60.TabIndex = 2
        Me.LabelControl60.Text = "ID Contacto"
        '
        'txtCargo
        '
        Me.txtCargo.EnterMoveNextControl = True
        Me.txtCargo.Location = New System.Drawing.Point(486, 71)
        Me.txtCargo.Name = "txtCargo"
        Me.txtCargo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCargo.Properties.Appearance.Options.UseFont = True
        Me.txtCargo.Properties.AutoHeight = False
        Me.txtCargo.Size = New System.Drawing.Size(280, 23)
        Me.txtCargo.TabIndex = 4
        '
        'LabelControl59
        '
        Me.LabelControl59.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl59.Appearance.Options.UseFont = True
        Me.LabelControl59.Location = New System.Drawing.Point(107, 11)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl59.TabIndex = 3
        Me.LabelControl59.Text = "Codigo"
        '
        'LabelControl57
        '
        Me.LabelControl57.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl57.Appearance.Options.UseFont = True
        Me.LabelControl57.Location = New System.Drawing.Point(16, 54)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(168, 15)
        Me.LabelControl57.TabIndex = 7
        Me.LabelControl57.Text = "Tel. / Fax / Móvil / E-mail / WEB"
        '
        'txtNombreCCCPCT
        '
        Me.txtNombreCCCPCT.EnterMoveNextControl = True
        Me.txtNombreCCCPCT.Location = New System.Drawing.Point(212, 28)
        Me.txtNombreCCCPCT.Name = "txtNombreCCCPCT"
        Me.txtNombreCCCPCT.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNombreCCCPCT.Properties.Appearance.Options.UseFont = True
        Me.txtNombreCCCPCT.Properties.AutoHeight = False
        Me.txtNombreCCCPCT.Size = New System.Drawing.Size(440, 23)
        Me.txtNombreCCCPCT.TabIndex = 2
        '
        'txtNumero
        '
        Me.txtNumero.EditValue = "                     "
        Me.txtNumero.EnterMoveNextControl = True
        Me.txtNumero.Location = New System.Drawing.Point(16, 71)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNumero.Properties.Appearance.Options.UseFont = True
        Me.txtNumero.Properties.AutoHeight = False
        Me.txtNumero.Size = New System.Drawing.Size(464, 23)
        Me.txtNumero.TabIndex = 3
        '
        'LabelControl58
        '
        Me.LabelControl58.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl58.Appearance.Options.UseFont = True
        Me.LabelControl58.Location = New System.Drawing.Point(216, 11)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl58.TabIndex = 5
        Me.LabelControl58.Text = "Nombre"
        '
        'GroupControlDivisa
        '
        Me.GroupControlDivisa.Controls.Add(Me.LabelControl85)
        Me.GroupControlDivisa.Controls.Add(Me.txtUltValorDiv)
        Me.GroupControlDivisa.Controls.Add(Me.LabelControl83)
        Me.GroupControlDivisa.Controls.Add(Me.dtFecActuDiv)
        Me.GroupControlDivisa.Controls.Add(Me.LabelControl82)
        Me.GroupControlDivisa.Controls.Add(Me.dtFechaAltaDiv)
        Me.GroupControlDivisa.Controls.Add(Me.label)
        Me.GroupControlDivisa.Controls.Add(Me.txtValor)
        Me.GroupControlDivisa.Controls.Add(Me.LabelControl84)
        Me.GroupControlDivisa.Controls.Add(Me.txtDivisa)
        Me.GroupControlDivisa.Controls.Add(Me.LabelControl86)
        Me.GroupControlDivisa.Controls.Add(Me.txtIdDivisa)
        Me.GroupControlDivisa.Location = New System.Drawing.Point(476, 103)
        Me.GroupControlDivisa.Name = "GroupControlDivisa"
        Me.GroupControlDivisa.Size = New System.Drawing.Size(53, 74)
        Me.GroupControlDivisa.TabIndex = 1750
        Me.GroupControlDivisa.Visible = False
        '
        'LabelControl85
        '
        Me.LabelControl85.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl85.Appearance.Options.UseFont = True
        Me.LabelControl85.Location = New System.Drawing.Point(538, 11)
        Me.LabelControl85.Name = "LabelControl85"
        Me.LabelControl85.Size = New System.Drawing.Size(66, 15)
        Me.LabelControl85.TabIndex = 514
        Me.LabelControl85.Text = "Último Valor"
        '
        'txtUltValorDiv
        '
        Me.txtUltValorDiv.EditValue = ""
        Me.txtUltValorDiv.Location = New System.Drawing.Point(538, 28)
        Me.txtUltValorDiv.Name = "txtUltValorDiv"
        Me.txtUltValorDiv.Properties.AccessibleName = "Importe"
        Me.txtUltValorDiv.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtUltValorDiv.Properties.Appearance.Options.UseFont = True
        Me.txtUltValorDiv.Properties.AutoHeight = False
        Me.txtUltValorDiv.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtUltValorDiv.Properties.Mask.BeepOnError = True
    End Sub

End Class
