Partial Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        Dim SuperToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem53 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem67 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem45 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem54 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip34 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem55 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem68 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem46 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem56 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        txtStockReal.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtStockReal.Properties.MaskSettings.Set("mask", "d")
        txtStockReal.Properties.ReadOnly = True
        txtStockReal.Size = New Size(48, 23)
        txtStockReal.TabIndex = 1793
        txtStockReal.Tag = ""
        txtStockReal.ToolTipTitle = "Stock"
        LabelControl60.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl60.Appearance.Options.UseFont = True
        LabelControl60.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl60.Location = New Point(1082, 10)
        LabelControl60.Name = "LabelControl60"
        LabelControl60.Size = New Size(78, 15)
        LabelControl60.TabIndex = 2286
        LabelControl60.Text = "Tipo de Evento"
        slueEvento.EditValue = " "
        slueEvento.Location = New Point(1082, 26)
        slueEvento.Name = "slueEvento"
        slueEvento.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        slueEvento.Properties.Appearance.Options.UseFont = True
        slueEvento.Properties.AutoHeight = False
        slueEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueEvento.Properties.NullText = ""
        slueEvento.Properties.PopupView = slueEventoView
        slueEvento.Size = New Size(185, 23)
        slueEvento.TabIndex = 2285
        slueEvento.Tag = "nCdTipoEvento"
        slueEvento.ToolTipTitle = "Tipo de Evento"
        slueEventoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueEventoView.Name = "slueEventoView"
        slueEventoView.OptionsSelection.EnableAppearanceFocusedCell = False
        slueEventoView.OptionsView.ShowGroupPanel = False
        LabelControl83.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl83.Dock = DockStyle.Bottom
        LabelControl83.LineVisible = True
        LabelControl83.Location = New Point(2, 53)
        LabelControl83.Name = "LabelControl83"
        LabelControl83.Size = New Size(1777, 6)
        LabelControl83.TabIndex = 2284
        chkBloqOrdenCarga.EnterMoveNextControl = True
        chkBloqOrdenCarga.Location = New Point(1665, 25)
        chkBloqOrdenCarga.Name = "chkBloqOrdenCarga"
        chkBloqOrdenCarga.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        chkBloqOrdenCarga.Properties.Appearance.ForeColor = Color.DimGray
        chkBloqOrdenCarga.Properties.Appearance.Options.UseFont = True
        chkBloqOrdenCarga.Properties.Appearance.Options.UseForeColor = True
        chkBloqOrdenCarga.Properties.AutoHeight = False
        chkBloqOrdenCarga.Properties.Caption = ""
        chkBloqOrdenCarga.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkBloqOrdenCarga.Properties.CheckBoxOptions.SvgColorChecked = Color.Red
        chkBloqOrdenCarga.Properties.CheckBoxOptions.SvgColorUnchecked = Color.Gainsboro
        chkBloqOrdenCarga.Size = New Size(25, 23)
        chkBloqOrdenCarga.TabIndex = 1731
        chkBloqOrdenCarga.Tag = "bBloqOrdenCarga"
        chkBloqOrdenCarga.ToolTipTitle = "Bloquear Articulos Orden de Carga"
        lblBloqOrdenCarga.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblBloqOrdenCarga.Appearance.Options.UseFont = True
        lblBloqOrdenCarga.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblBloqOrdenCarga.ImageOptions.SvgImage = CType(resources.GetObject("lblBloqOrdenCarga.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        lblBloqOrdenCarga.ImageOptions.SvgImageSize = New Size(16, 16)
        lblBloqOrdenCarga.Location = New Point(1666, 5)
        lblBloqOrdenCarga.Name = "lblBloqOrdenCarga"
        lblBloqOrdenCarga.Size = New Size(23, 23)
        ToolTipTitleItem53.Text = "Acción:"
        ToolTipItem67.ImageOptions.Image = CType(resources.GetObject("resource.Image"), Image)
        ToolTipItem67.LeftIndent = 6
        ToolTipItem67.Text = "Bloquear Códigos de Barras Orden de Carga"
        ToolTipTitleItem54.LeftIndent = 6
        ToolTipTitleItem54.Text =
            "Bloquea los Códigos de Barras del Articulo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "para que no puedan ser Eliminados desde" &
        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "la Orden de Carga"
        SuperToolTip33.Items.Add(ToolTipTitleItem53)
        SuperToolTip33.Items.Add(ToolTipItem67)
        SuperToolTip33.Items.Add(ToolTipSeparatorItem45)
        SuperToolTip33.Items.Add(ToolTipTitleItem54)
        lblBloqOrdenCarga.SuperTip = SuperToolTip33
        lblBloqOrdenCarga.TabIndex = 1732
        lblBloqOrdenCarga.UseMnemonic = False
        CheckEdit1.EnterMoveNextControl = True
        CheckEdit1.Location = New Point(1691, 25)
        CheckEdit1.Name = "CheckEdit1"
        CheckEdit1.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        CheckEdit1.Properties.Appearance.ForeColor = Color.DimGray
        CheckEdit1.Properties.Appearance.Options.UseFont = True
        CheckEdit1.Properties.Appearance.Options.UseForeColor = True
        CheckEdit1.Properties.AutoHeight = False
        CheckEdit1.Properties.Caption = ""
        CheckEdit1.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        CheckEdit1.Properties.CheckBoxOptions.SvgColorChecked = Color.LimeGreen
        CheckEdit1.Properties.CheckBoxOptions.SvgColorUnchecked = Color.Gainsboro
        CheckEdit1.Properties.CheckBoxOptions.SvgImageSize = New Size(24, 24)
        CheckEdit1.Size = New Size(25, 23)
        CheckEdit1.TabIndex = 1729
        CheckEdit1.Tag = "bAdjuntarDocsEmail"
        CheckEdit1.ToolTipTitle = "Enviar Documentos Adjuntos por E-mail"
        LabelControl13.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl13.Appearance.Options.UseFont = True
        LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl13.ImageOptions.SvgImage = CType(resources.GetObject("LabelControl13.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        LabelControl13.ImageOptions.SvgImageSize = New Size(16, 16)
        LabelControl13.Location = New Point(1691, 5)
        LabelControl13.Name = "LabelControl13"
        LabelControl13.Size = New Size(25, 23)
        ToolTipTitleItem55.Text = "Acción:"
        ToolTipItem68.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), Image)
        ToolTipItem68.LeftIndent = 6
        ToolTipItem68.Text = "Enviar Documentos Adjuntos por E-mail"
        ToolTipTitleItem56.LeftIndent = 6
        ToolTipTitleItem56.Text =
            "Incluye Todos los Documentos Adjuntos " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de la Referenc" &
        "ia por E-mail, al Enviar cualquier Documento de Facturación que lo Contenga " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "por " &
        "correo Electronico"
        SuperToolTip34.Items.Add(ToolTipTitleItem55)
        SuperToolTip34.Items.Add(ToolTipItem68)
        SuperToolTip34.Items.Add(ToolTipSeparatorItem46)
        SuperToolTip34.Items.Add(ToolTipTitleItem56)
        LabelControl13.SuperTip = SuperToolTip34
        LabelControl13.TabIndex = 1730
        LabelControl13.UseMnemonic = False
        LabelControl19.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl19.Appearance.Options.UseFont = True
        LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl19.Location = New Point(1572, 10)
        LabelControl19.Name = "LabelControl19"
        LabelControl19.Size = New Size(65, 15)
        LabelControl19.TabIndex = 1723
        LabelControl19.Text = "F. Inventario"
        dtFechaActu.EditValue = ""
        dtFechaActu.EnterMoveNextControl = True
        dtFechaActu.Location = New Point(1572, 26)
        dtFechaActu.Name = "dtFechaActu"
        dtFechaActu.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        dtFechaActu.Properties.Appearance.Options.UseFont = True
        dtFechaActu.Properties.AutoHeight = False
        dtFechaActu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaActu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaActu.Properties.DisplayFormat.FormatString = ""
        dtFechaActu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFechaActu.Properties.EditFormat.FormatString = ""
        dtFechaActu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFechaActu.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtFechaActu.Size = New Size(82, 23)
        dtFechaActu.TabIndex = 7
        dtFechaActu.Tag = "fecUltActu"
        dtFechaActu.ToolTipTitle = "Fecha de Actualización"
        LabelControl37.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        LabelControl37.Appearance.Options.UseFont = True
        LabelControl37.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl37.Location = New Point(1287, 10)
        LabelControl37.Name = "LabelControl37"
        LabelControl37.Size = New Size(29, 15)
        LabelControl37.TabIndex = 1721
        LabelControl37.Text = "Stock"
        LabelControl2.Appearance.BackColor = Color.DarkGray
        LabelControl2.Appearance.ForeColor = Color.DimGray
        LabelControl2.Appearance.Options.UseBackColor = True
        LabelControl2.Appearance.Options.UseFont = True
        LabelControl2.Appearance.Options.UseForeColor = True
        LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl2.Dock = DockStyle.Top
        LabelControl2.Location = New Point(2, 2)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New Size(1777, 1)
        LabelControl2.TabIndex = 1698
        LabelControl2.Tag = ""
        LabelControl3.Appearance.BackColor = Color.White
        LabelControl3.Appearance.Options.UseBackColor = True
        LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl3.Location = New Point(0, 0)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New Size(1630, 0)
        LabelControl3.TabIndex = 1394
        PanelControl1.Appearance.BackColor = Color.White
        PanelControl1.Appearance.Options.UseBackColor = True
        PanelControl1.Controls.Add(LabelControl59)
        PanelControl1.Controls.Add(TileNavPane5)
        PanelControl1.Controls.Add(LabelControl1)
        PanelControl1.Controls.Add(cmdRegSiguiente)
        PanelControl1.Controls.Add(cmdRegAnterior)
        PanelControl1.Dock = DockStyle.Top
        PanelControl1.Location = New Point(156, 0)
        PanelControl1.Name = "PanelControl1"
        PanelControl1.Size = New Size(1781, 63)
        PanelControl1.TabIndex = 1698
        LabelControl59.Appearance.Font = New Font("Segoe UI", 12.0!, FontStyle.Bold)
        LabelControl59.Appearance.Options.UseFont = True
        LabelControl59.Appearance.Options.UseTextOptions = True
        LabelControl59.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LabelControl59.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl59.Location = New Point(1545, 12)
        LabelControl59.Name = "LabelControl59"
        LabelControl59.Size = New Size(102, 36)
        LabelControl59.TabIndex = 1792
        LabelControl59.Text = "ARTÍCULOS"
        TileNavPane5.Buttons.Add(nbModoBarra)
        TileNavPane5.Buttons.Add(lblUltimaRef)
        TileNavPane5.Buttons.Add(NavButton2)
        TileNavPane5.Buttons.Add(nbMovimientos)
        TileNavPane5.Buttons.Add(nbAlmacen)
        TileNavPane5.Buttons.Add(nbEvolucion)
        TileNavPane5.Buttons.Add(nbHistoProves)
        CType(TileNavPane5.DefaultCategory, DevExpress.XtraBars.Navigation.NavElement).Name = "TileNavCategory1"
        CType(TileNavPane5.DefaultCategory, DevExpress.XtraBars.Navigation.TileNavElement).Tile.DropDownOptions.BeakColor = Color.Empty
        TileNavPane5.Location = New Point(0, 12)
        TileNavPane5.Name = "TileNavPane5"
        TileNavPane5.Size = New Size(1203, 36)
        TileNavPane5.TabIndex = 1697
        TileNavPane5.Text = "1"
        nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        nbModoBarra.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        nbModoBarra.Appearance.Options.UseFont = True
        nbModoBarra.AppearanceDisabled.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        nbModoBarra.AppearanceDisabled.Options.UseFont = True
        nbModoBarra.AppearanceHovered.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        nbModoBarra.AppearanceHovered.Options.UseFont = True
        nbModoBarra.AppearanceSelected.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        nbModoBarra.AppearanceSelected.Options.UseFont = True
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.Enabled = False
        nbModoBarra.Name = "nbModoBarra"
        lblUltimaRef.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lblUltimaRef.Appearance.Options.UseFont = True
        lblUltimaRef.Caption = Nothing
        lblUltimaRef.Name = "lblUltimaRef"
        lblUltimaRef.Visible = False
        NavButton2.Caption = Nothing
        NavButton2.Enabled = False
        NavButton2.Name = "NavButton2"
        NavButton2.Padding = New Padding(100, -1, -1, -1)
        nbMovimientos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        nbMovimientos.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        nbMovimientos.Appearance.Options.UseFont = True
        nbMovimientos.AppearanceDisabled.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        nbMovimientos.AppearanceDisabled.Options.UseFont = True
        nbMovimientos.AppearanceHovered.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        nbMovimientos.AppearanceHovered.Options.UseFont = True
        nbMovimientos.AppearanceSelected.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        nbMovimientos.AppearanceSelected.Options.UseFont = True
        nbMovimientos.Caption = "Movimientos"
        nbMovimientos.ImageOptions.SvgImage = CType(resources.GetObject("nbMovimientos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbMovimientos.ImageOptions.SvgImageSize = New Size(16, 16)
        nbMovimientos.Name = "nbMovimientos"
        nbMovimientos.Visible = False
        nbAlmacen.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        nbAlmacen.Appearance.Options.UseFont = True
        nbAlmacen.AppearanceDisabled.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        nbAlmacen.AppearanceDisabled.Options.UseFont = True
        nbAlmacen.AppearanceHovered.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        nbAlmacen.AppearanceHovered.Options.UseFont = True
        nbAlmacen.AppearanceSelected.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        nbAlmacen.AppearanceSelected.Options.UseFont = True
        nbAlmacen.Caption = "Almacen Códigos de Barras"
        nbAlmacen.ImageOptions.SvgImage = CType(resources.GetObject("nbAlmacen.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbAlmacen.ImageOptions.SvgImageSize = New Size(16, 16)
        nbAlmacen.Name = "nbAlmacen"
        nbAlmacen.Visible = False
        nbEvolucion.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        nbEvolucion.Appearance.Options.UseFont = True
        nbEvolucion.AppearanceDisabled.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        nbEvolucion.AppearanceDisabled.Options.UseFont = True
        nbEvolucion.AppearanceHovered.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        nbEvolucion.AppearanceHovered.Options.UseFont = True
        nbEvolucion.AppearanceSelected.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        nbEvolucion.AppearanceSelected.Options.UseFont = True
        nbEvolucion.Caption = "Evolución"
        nbEvolucion.ImageOptions.SvgImage = CType(resources.GetObject("nbEvolucion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbEvolucion.ImageOptions.SvgImageSize = New Size(16, 16)
        nbEvolucion.Name = "nbEvolucion"
        nbEvolucion.Visible = False
        nbHistoProves.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        nbHistoProves.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        nbHistoProves.Appearance.Options.UseFont = True
        nbHistoProves.AppearanceDisabled.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        nbHistoProves.AppearanceDisabled.Options.UseFont = True
        nbHistoProves.AppearanceHovered.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        nbHistoProves.AppearanceHovered.Options.UseFont = True
        nbHistoProves.AppearanceSelected.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        nbHistoProves.AppearanceSelected.Options.UseFont = True
        nbHistoProves.Caption = "Proveedores Vinculados"
        nbHistoProves.ImageOptions.SvgImage = CType(resources.GetObject("nbHistoProves.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbHistoProves.ImageOptions.SvgImageSize = New Size(16, 16)
        nbHistoProves.Name = "nbHistoProves"
        nbHistoProves.Visible = False
        LabelControl1.Appearance.BackColor = Color.White
        LabelControl1.Appearance.Options.UseBackColor = True
        LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl1.Location = New Point(0, 0)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New Size(1630, 0)
        LabelControl1.TabIndex = 1394
        cmdRegSiguiente.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        cmdRegSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdRegSiguiente.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdRegSiguiente.Location = New Point(1653, 12)
        cmdRegSiguiente.Name = "cmdRegSiguiente"
        cmdRegSiguiente.Size = New Size(30, 36)
        cmdRegSiguiente.TabIndex = 1791
        cmdRegAnterior.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        cmdRegAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdRegAnterior.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdRegAnterior.Location = New Point(1509, 12)
        cmdRegAnterior.Name = "cmdRegAnterior"
        cmdRegAnterior.Size = New Size(30, 36)
        cmdRegAnterior.TabIndex = 1790
        NavButton4.Caption = Nothing
        NavButton4.Enabled = False
        NavButton4.Name = "NavButton4"
        NavButton4.Padding = New Padding(150, -1, -1, -1)
        CtlBarraMtoArticulos1.Appearance.BackColor = Color.White
        CtlBarraMtoArticulos1.Appearance.Options.UseBackColor = True
        CtlBarraMtoArticulos1.Dock = DockStyle.Left
        CtlBarraMtoArticulos1.Location = New Point(0, 0)
        CtlBarraMtoArticulos1.ModoBarra = Nothing
        CtlBarraMtoArticulos1.Name = "CtlBarraMtoArticulos1"
        CtlBarraMtoArticulos1.Size = New Size(156, 929)
        CtlBarraMtoArticulos1.TabIndex = 918
        XtraScrollableControl1.Controls.Add(NavigationUtilidades)
        XtraScrollableControl1.Controls.Add(PanelControl2)
        XtraScrollableControl1.Controls.Add(PanelControl1)
        XtraScrollableControl1.Controls.Add(CtlBarraMtoArticulos1)
        XtraScrollableControl1.Dock = DockStyle.Fill
        XtraScrollableControl1.Location = New Point(0, 0)
        XtraScrollableControl1.Name = "XtraScrollableControl1"
        XtraScrollableControl1.Size = New Size(1937, 929)
        XtraScrollableControl1.TabIndex = 919
        Appearance.Image = CType(resources.GetObject("frmArticulos.Appearance.Image"), Image)
        Appearance.Options.UseImage = True
        AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1937, 929)
        Controls.Add(XtraScrollableControl1)
        Controls.Add(txtRutaImagen)
        KeyPreview = True
        Name = "frmArticulos"
        Text = "ARTÍCULOS"
        CType(memNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaAlta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(memInfoInteres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(memCodigoQR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(memCT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(memEspecificaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtUbicacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueSubFamilias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewSubFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueFamilias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(sluePartEstad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewPartEstad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueProveedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewGrupoRef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueSubGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewSubGrupoRef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueTipoCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewTipoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueTipoIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewTipoIva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtCodBarras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtRefFabricante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtPVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTarifa4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTarifa3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTarifa2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTarifa1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtOferCliCanti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtPreOferCli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTarifaCoste.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtpOferFinCli.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtpOferFinCli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtDtoTarifaCoste.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtpOferIniCli.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtpOferIniCli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtCoste.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkOfertaCli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtpOferFinPro.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtpOferFinPro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtPreOferPro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtMargenPVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtMargenTarifa1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkOfertaPro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtOferProCanti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtpOferIniPro.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtpOferIniPro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtMargenTarifa2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtMargenTarifa3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtMargenTarifa4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picImagenZoom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtRutaImagen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(NavigationUtilidades, System.ComponentModel.ISupportInitialize).EndInit()
        NavigationUtilidades.ResumeLayout(False)
        NavigationPage2.ResumeLayout(False)
        NavigationPage3.ResumeLayout(False)
        NavigationPage4.ResumeLayout(False)
        NavigationPage6.ResumeLayout(False)
        CType(PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl7.ResumeLayout(False)
        CType(TabPane, System.ComponentModel.ISupportInitialize).EndInit()
        TabPane.ResumeLayout(False)
        TabNavigationInfo.ResumeLayout(False)
        TabNavigationImagenes.ResumeLayout(False)
        TabNavigationGD.ResumeLayout(False)
        CType(PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl9.ResumeLayout(False)
        PanelControl9.PerformLayout()
        CType(chkCompraVenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkIncluirTodosPreLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueLotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueLotesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtMinimoVenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkIncluirPreArtiLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkIncluirPreLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkNoPasarOrdenCarga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkPack.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkNoDispo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkConsumibles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkSubAlquiler.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkRevision.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtProfundoVol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtVolumen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtModelo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtAnchoVol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkCoefUno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtBultosPalets.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtMarca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkNoAplicarCoef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkGenerico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtAltoVol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtPeso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkInactivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkObsoleto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkSinDto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtVatios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkConfirCantLaser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl5.ResumeLayout(False)
        CType(PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl8.ResumeLayout(False)
        CType(PanelControlTarifas, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControlTarifas.ResumeLayout(False)
        PanelControlTarifas.PerformLayout()
        CType(txtTarifa1Ult.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtPVPUlt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTarifa4Ult.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTarifa3Ult.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTarifa2Ult.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl4.ResumeLayout(False)
        PanelControl4.PerformLayout()
        CType(slueAlias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewAlias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cbrCtaVentas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cbrCtaCompras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(picImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(imgMini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        NavigationPage5.ResumeLayout(False)
        NavigationPage5.PerformLayout()
        CType(txtUniCaja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboUndMedi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkMinVenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkMinCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtMinimoCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl2.ResumeLayout(False)
        PanelControl2.PerformLayout()
        CType(txtStockReal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueEventoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkBloqOrdenCarga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaActu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dtFechaActu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        CType(TileNavPane5, System.ComponentModel.ISupportInitialize).EndInit()
        XtraScrollableControl1.ResumeLayout(False)
        ResumeLayout(False)

    End Sub

End Class
