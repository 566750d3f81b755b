Partial Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPresupuestosClientes))
        Dim SuperToolTip29 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem35 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip31 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem36 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem44 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip32 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem37 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem45 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem38 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem46 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip35 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem47 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem39 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem48 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip37 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem40 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem49 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PanelControl5.Controls.Add(Me.cmdRegSiguiente)
        Me.PanelControl5.Controls.Add(Me.TileNavPane8)
        Me.PanelControl5.Controls.Add(Me.LabelControl25)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1774, 70)
        Me.PanelControl5.TabIndex = 1798
        '
        'slueSerieElegida
        '
        Me.slueSerieElegida.EditValue = ""
        Me.slueSerieElegida.Location = New System.Drawing.Point(1347, 10)
        Me.slueSerieElegida.Name = "slueSerieElegida"
        Me.slueSerieElegida.Properties.AccessibleName = "TEXTO"
        Me.slueSerieElegida.Properties.AdvancedModeOptions.Label = "Serie:"
        Me.slueSerieElegida.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerieElegida.Properties.Appearance.Options.UseFont = True
        Me.slueSerieElegida.Properties.AutoHeight = False
        Me.slueSerieElegida.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieElegida.Properties.NullText = ""
        Me.slueSerieElegida.Properties.PopupView = Me.slueSerieElegidaView
        Me.slueSerieElegida.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerieElegida.Size = New System.Drawing.Size(56, 36)
        Me.slueSerieElegida.TabIndex = 1821
        Me.slueSerieElegida.Tag = "strSerie"
        Me.slueSerieElegida.ToolTipTitle = "Serie del Documento"
        Me.slueSerieElegida.Visible = False
        '
        'slueSerieElegidaView
        '
        Me.slueSerieElegidaView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueSerieElegidaView.Name = "slueSerieElegidaView"
        Me.slueSerieElegidaView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueSerieElegidaView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueSerieElegidaView.OptionsView.ShowGroupPanel = False
        '
        'TileNavPane1
        '
        Me.TileNavPane1.Appearance.Options.UseFont = True
        Me.TileNavPane1.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TileNavPane1.Buttons.Add(Me.lblUltimoNum)
        Me.TileNavPane1.Buttons.Add(Me.picCerrado)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(1482, 45)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(219, 18)
        Me.TileNavPane1.TabIndex = 1759
        Me.TileNavPane1.Text = "1"
        '
        'lblUltimoNum
        '
        Me.lblUltimoNum.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.lblUltimoNum.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblUltimoNum.Appearance.Options.UseFont = True
        Me.lblUltimoNum.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblUltimoNum.AppearanceDisabled.Options.UseFont = True
        Me.lblUltimoNum.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblUltimoNum.AppearanceHovered.Options.UseFont = True
        Me.lblUltimoNum.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblUltimoNum.AppearanceSelected.Options.UseFont = True
        Me.lblUltimoNum.Caption = "Último Número"
        Me.lblUltimoNum.Name = "lblUltimoNum"
        Me.lblUltimoNum.Visible = False
        '
        'picCerrado
        '
        Me.picCerrado.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.picCerrado.Appearance.BackColor = System.Drawing.Color.Gold
        Me.picCerrado.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.picCerrado.Appearance.ForeColor = System.Drawing.Color.White
        Me.picCerrado.Appearance.Options.UseBackColor = True
        Me.picCerrado.Appearance.Options.UseFont = True
        Me.picCerrado.Appearance.Options.UseForeColor = True
        Me.picCerrado.Caption = Nothing
        Me.picCerrado.ImageOptions.Image = CType(resources.GetObject("picCerrado.ImageOptions.Image"), System.Drawing.Image)
        Me.picCerrado.Name = "picCerrado"
        Me.picCerrado.Visible = False
        '
        'LabelControl37
        '
        Me.LabelControl37.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl37.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl37.LineVisible = True
        Me.LabelControl37.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(1774, 6)
        Me.LabelControl37.TabIndex = 1789
        '
        'TileNavPane5
        '
        Me.TileNavPane5.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane5.Buttons.Add(Me.nbModoBarra)
        Me.TileNavPane5.Buttons.Add(Me.NavButton3)
        Me.TileNavPane5.Buttons.Add(Me.nbCrm)
        Me.TileNavPane5.Buttons.Add(Me.nbContrato)
        Me.TileNavPane5.Buttons.Add(Me.nbFirma)
        Me.TileNavPane5.Buttons.Add(Me.nbWeb)
        Me.TileNavPane5.Buttons.Add(Me.nbInfoPendientes)
        Me.TileNavPane5.Buttons.Add(Me.nbCrearVariosPed)
        Me.TileNavPane5.Buttons.Add(Me.cmdFacturarDoc)
        Me.TileNavPane5.Buttons.Add(Me.cmdCrearFacDePresu)
        Me.TileNavPane5.Buttons.Add(Me.nbCategorizar)
        Me.TileNavPane5.DefaultCategory.Name = "TileNavCategory3"
        Me.TileNavPane5.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane5.Location = New System.Drawing.Point(8, 10)
        Me.TileNavPane5.Name = "TileNavPane5"
        Me.TileNavPane5.Size = New System.Drawing.Size(1333, 36)
        Me.TileNavPane5.TabIndex = 1702
        Me.TileNavPane5.Text = "1"
        '
        'nbModoBarra
        '
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbModoBarra.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.nbModoBarra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbModoBarra.Appearance.ForeColor = System.Drawing.Color.White
        Me.nbModoBarra.Appearance.Options.UseBackColor = True
        Me.nbModoBarra.Appearance.Options.UseFont = True
        Me.nbModoBarra.Appearance.Options.UseForeColor = True
        Me.nbModoBarra.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceDisabled.Options.UseFont = True
        Me.nbModoBarra.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceHovered.Options.UseFont = True
        Me.nbModoBarra.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceSelected.Options.UseFont = True
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.Name = "nbModoBarra"
        '
        'NavButton3
        '
        Me.NavButton3.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.NavButton3.Caption = Nothing
        Me.NavButton3.Enabled = False
        Me.NavButton3.Name = "NavButton3"
        Me.NavButton3.Padding = New System.Windows.Forms.Padding(100, -1, -1, -1)
        '
        'nbCrm
        '
        Me.nbCrm.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbCrm.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbCrm.Appearance.Options.UseFont = True
        Me.nbCrm.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbCrm.AppearanceDisabled.Options.UseFont = True
        Me.nbCrm.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCrm.AppearanceHovered.Options.UseFont = True
        Me.nbCrm.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCrm.AppearanceSelected.Options.UseFont = True
        Me.nbCrm.Caption = "C.R.M."
        Me.nbCrm.ImageOptions.SvgImage = CType(resources.GetObject("nbCrm.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCrm.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCrm.Name = "nbCrm"
        Me.nbCrm.Padding = New System.Windows.Forms.Padding(3)
        Me.nbCrm.Visible = False
        '
        'nbContrato
        '
        Me.nbContrato.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbContrato.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbContrato.Appearance.Options.UseFont = True
        Me.nbContrato.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbContrato.AppearanceDisabled.Options.UseFont = True
        Me.nbContrato.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbContrato.AppearanceHovered.Options.UseFont = True
        Me.nbContrato.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbContrato.AppearanceSelected.Options.UseFont = True
        Me.nbContrato.Caption = "Contrato"
        Me.nbContrato.ImageOptions.SvgImage = CType(resources.GetObject("nbContrato.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbContrato.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbContrato.Name = "nbContrato"
        '
        'nbFirma
        '
        Me.nbFirma.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbFirma.Appearance.Options.UseFont = True
        Me.nbFirma.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbFirma.AppearanceDisabled.Options.UseFont = True
        Me.nbFirma.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbFirma.AppearanceHovered.Options.UseFont = True
        Me.nbFirma.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbFirma.AppearanceSelected.Options.UseFont = True
        Me.nbFirma.Caption = "Firma Digital"
        Me.nbFirma.ImageOptions.SvgImage = CType(resources.GetObject("nbFirma.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbFirma.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbFirma.Name = "nbFirma"
        Me.nbFirma.Padding = New System.Windows.Forms.Padding(9)
        Me.nbFirma.Visible = False
        '
        'nbWeb
        '
        Me.nbWeb.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbWeb.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbWeb.Appearance.Options.UseFont = True
        Me.nbWeb.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbWeb.AppearanceDisabled.Options.UseFont = True
        Me.nbWeb.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbWeb.AppearanceHovered.Options.UseFont = True
        Me.nbWeb.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbWeb.AppearanceSelected.Options.UseFont = True
        Me.nbWeb.Caption = Nothing
        Me.nbWeb.ImageOptions.SvgImage = CType(resources.GetObject("nbWeb.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbWeb.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbWeb.Name = "nbWeb"
        Me.nbWeb.Padding = New System.Windows.Forms.Padding(9)
        Me.nbWeb.Visible = False
        '
        'nbInfoPendientes
        '
        Me.nbInfoPendientes.Appearance.BackColor = System.Drawing.Color.Red
        Me.nbInfoPendientes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbInfoPendientes.Appearance.ForeColor = System.Drawing.Color.White
        Me.nbInfoPendientes.Appearance.Options.UseBackColor = True
        Me.nbInfoPendientes.Appearance.Options.UseFont = True
        Me.nbInfoPendientes.Appearance.Options.UseForeColor = True
        Me.nbInfoPendientes.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbInfoPendientes.AppearanceHovered.Options.UseFont = True
        Me.nbInfoPendientes.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbInfoPendientes.AppearanceSelected.Options.UseFont = True
        Me.nbInfoPendientes.Caption = Nothing
        Me.nbInfoPendientes.Name = "nbInfoPendientes"
        Me.nbInfoPendientes.Padding = New System.Windows.Forms.Padding(9)
        Me.nbInfoPendientes.Visible = False
        '
        'nbCrearVariosPed
        '
        Me.nbCrearVariosPed.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.nbCrearVariosPed.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbCrearVariosPed.Appearance.Options.UseFont = True
        Me.nbCrearVariosPed.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbCrearVariosPed.AppearanceDisabled.Options.UseFont = True
        Me.nbCrearVariosPed.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCrearVariosPed.AppearanceHovered.Options.UseFont = True
        Me.nbCrearVariosPed.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCrearVariosPed.AppearanceSelected.Options.UseFont = True
        Me.nbCrearVariosPed.Caption = "Pedidos Agrupando F. de Inicio Artículos"
        Me.nbCrearVariosPed.ImageOptions.SvgImage = CType(resources.GetObject("nbCrearVariosPed.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCrearVariosPed.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCrearVariosPed.Name = "nbCrearVariosPed"
        Me.nbCrearVariosPed.Visible = False
        '
        'cmdFacturarDoc
        '
        Me.cmdFacturarDoc.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.cmdFacturarDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFacturarDoc.Appearance.Options.UseFont = True
        Me.cmdFacturarDoc.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFacturarDoc.AppearanceDisabled.Options.UseFont = True
        Me.cmdFacturarDoc.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdFacturarDoc.AppearanceHovered.Options.UseFont = True
        Me.cmdFacturarDoc.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdFacturarDoc.AppearanceSelected.Options.UseFont = True
        Me.cmdFacturarDoc.Caption = "Pedido"
        Me.cmdFacturarDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdFacturarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFacturarDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdFacturarDoc.Name = "cmdFacturarDoc"
        '
        'cmdCrearFacDePresu
        '
        Me.cmdCrearFacDePresu.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.cmdCrearFacDePresu.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCrearFacDePresu.Appearance.Options.UseFont = True
        Me.cmdCrearFacDePresu.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCrearFacDePresu.AppearanceDisabled.Options.UseFont = True
        Me.cmdCrearFacDePresu.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdCrearFacDePresu.AppearanceHovered.Options.UseFont = True
        Me.cmdCrearFacDePresu.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdCrearFacDePresu.AppearanceSelected.Options.UseFont = True
        Me.cmdCrearFacDePresu.Caption = "Factura"
        Me.cmdCrearFacDePresu.ImageOptions.SvgImage = CType(resources.GetObject("cmdCrearFacDePresu.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCrearFacDePresu.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCrearFacDePresu.Name = "cmdCrearFacDePresu"
        Me.cmdCrearFacDePresu.Visible = False
        '
        'nbCategorizar
        '
        Me.nbCategorizar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.nbCategorizar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbCategorizar.Appearance.Options.UseFont = True
        Me.nbCategorizar.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbCategorizar.AppearanceDisabled.Options.UseFont = True
        Me.nbCategorizar.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCategorizar.AppearanceHovered.Options.UseFont = True
        Me.nbCategorizar.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCategorizar.AppearanceSelected.Options.UseFont = True
        Me.nbCategorizar.Caption = "C"
        Me.nbCategorizar.Name = "nbCategorizar"
        Me.nbCategorizar.Visible = False
        '
        'cmdRegAnterior
        '
        Me.cmdRegAnterior.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdRegAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegAnterior.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegAnterior.Location = New System.Drawing.Point(1452, 10)
        Me.cmdRegAnterior.Name = "cmdRegAnterior"
        Me.cmdRegAnterior.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegAnterior.TabIndex = 1784
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl45.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl45.Appearance.Options.UseBackColor = True
        Me.LabelControl45.Appearance.Options.UseFont = True
        Me.LabelControl45.Appearance.Options.UseForeColor = True
        Me.LabelControl45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl45.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl45.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl45.Location = New System.Drawing.Point(0, 69)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(1774, 1)
        Me.LabelControl45.TabIndex = 1698
        Me.LabelControl45.Tag = ""
        '
        'LabelControl54
        '
        Me.LabelControl54.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl54.Appearance.Options.UseBackColor = True
        Me.LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl54.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl54.TabIndex = 1394
        '
        'cmdRegSiguiente
        '
        Me.cmdRegSiguiente.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdRegSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegSiguiente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegSiguiente.Location = New System.Drawing.Point(1701, 10)
        Me.cmdRegSiguiente.Name = "cmdRegSiguiente"
        Me.cmdRegSiguiente.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegSiguiente.TabIndex = 1785
        '
        'TileNavPane8
        '
        Me.TileNavPane8.Appearance.Options.UseFont = True
        Me.TileNavPane8.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TileNavPane8.Buttons.Add(Me.NavButton1)
        Me.TileNavPane8.DefaultCategory.Name = "TileNavCategory4"
        Me.TileNavPane8.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane8.Location = New System.Drawing.Point(1482, 10)
        Me.TileNavPane8.Name = "TileNavPane8"
        Me.TileNavPane8.Size = New System.Drawing.Size(219, 36)
        Me.TileNavPane8.TabIndex = 1783
        Me.TileNavPane8.Text = "1"
        '
        'NavButton1
        '
        Me.NavButton1.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.NavButton1.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavButton1.Appearance.Options.UseFont = True
        Me.NavButton1.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavButton1.AppearanceDisabled.Options.UseFont = True
        Me.NavButton1.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton1.AppearanceHovered.Options.UseFont = True
        Me.NavButton1.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton1.AppearanceSelected.Options.UseFont = True
        Me.NavButton1.Caption = "PRESUPUESTOS CLIENTES"
        Me.NavButton1.Name = "NavButton1"
        '
        'LabelControl25
        '
        Me.LabelControl25.AccessibleName = "NOCAMBIAR"
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.Gold
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl25.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(1774, 4)
        Me.LabelControl25.TabIndex = 1790
        '
        'TileNavPane2
        '
        Me.TileNavPane2.Buttons.Add(Me.lblAlquiler)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory5"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(519, 78)
        Me.TileNavPane2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(155, 25)
        Me.TileNavPane2.TabIndex = 1797
        Me.TileNavPane2.Text = "1"
        '
        'lblAlquiler
        '
        Me.lblAlquiler.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.lblAlquiler.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblAlquiler.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlquiler.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblAlquiler.Appearance.Options.UseBackColor = True
        Me.lblAlquiler.Appearance.Options.UseFont = True
        Me.lblAlquiler.Appearance.Options.UseForeColor = True
        Me.lblAlquiler.AppearanceDisabled.BackColor = System.Drawing.Color.Red
        Me.lblAlquiler.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAlquiler.AppearanceDisabled.ForeColor = System.Drawing.Color.White
        Me.lblAlquiler.AppearanceDisabled.Options.UseBackColor = True
        Me.lblAlquiler.AppearanceDisabled.Options.UseFont = True
        Me.lblAlquiler.AppearanceDisabled.Options.UseForeColor = True
        Me.lblAlquiler.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAlquiler.AppearanceHovered.Options.UseFont = True
        Me.lblAlquiler.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAlquiler.AppearanceSelected.Options.UseFont = True
        Me.lblAlquiler.Caption = "ALQUILER"
        Me.lblAlquiler.Name = "lblAlquiler"
        '
        'chkAsistenciaTecnica
        '
        Me.chkAsistenciaTecnica.Location = New System.Drawing.Point(890, 200)
        Me.chkAsistenciaTecnica.Name = "chkAsistenciaTecnica"
        Me.chkAsistenciaTecnica.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkAsistenciaTecnica.Properties.Appearance.Options.UseFont = True
        Me.chkAsistenciaTecnica.Properties.AutoHeight = False
        Me.chkAsistenciaTecnica.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkAsistenciaTecnica.Properties.Caption = "Asistencia Técnica"
        Me.chkAsistenciaTecnica.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAsistenciaTecnica.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkAsistenciaTecnica.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkAsistenciaTecnica.Size = New System.Drawing.Size(169, 19)
        Me.chkAsistenciaTecnica.TabIndex = 1770
        Me.chkAsistenciaTecnica.Tag = "bolAsisTecnica"
        Me.chkAsistenciaTecnica.ToolTipTitle = "Asistencia Técnica"
        '
        'TileNavPane3
        '
        Me.TileNavPane3.Buttons.Add(Me.cmdFicha)
        Me.TileNavPane3.Buttons.Add(Me.nbCambioEmpresa)
        Me.TileNavPane3.Buttons.Add(Me.nbAltaCliPro)
        Me.TileNavPane3.Buttons.Add(Me.nbCliPro)
        Me.TileNavPane3.Buttons.Add(Me.nbActuNomCliente)
        Me.TileNavPane3.Buttons.Add(Me.nbHojaActuaciones)
        Me.TileNavPane3.DefaultCategory.Name = "TileNavCategory6"
        Me.TileNavPane3.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane3.Location = New System.Drawing.Point(0, 78)
        Me.TileNavPane3.Name = "TileNavPane3"
        Me.TileNavPane3.Size = New System.Drawing.Size(356, 25)
        Me.TileNavPane3.TabIndex = 1764
        Me.TileNavPane3.Text = "1"
        '
        'cmdFicha
        '
        Me.cmdFicha.Caption = Nothing
        Me.cmdFicha.ImageOptions.SvgImage = CType(resources.GetObject("cmdFicha.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFicha.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdFicha.Name = "cmdFicha"
        Me.cmdFicha.Padding = New System.Windows.Forms.Padding(9)
        ToolTipTitleItem35.Text = "Acción:"
        ToolTipItem43.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage13"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem43.LeftIndent = 6
        ToolTipItem43.Text = "Ir a la Ficha"
        SuperToolTip29.Items.Add(ToolTipTitleItem35)
        SuperToolTip29.Items.Add(ToolTipSeparatorItem35)
        SuperToolTip29.Items.Add(ToolTipItem43)
        Me.cmdFicha.SuperTip = SuperToolTip29
        '
        'nbCambioEmpresa
        '
        Me.nbCambioEmpresa.Caption = Nothing
        Me.nbCambioEmpresa.ImageOptions.Image = CType(resources.GetObject("nbCambioEmpresa.ImageOptions.Image"), System.Drawing.Image)
        Me.nbCambioEmpresa.Name = "nbCambioEmpresa"
        Me.nbCambioEmpresa.Padding = New System.Windows.Forms.Padding(3)
        ToolTipTitleItem36.Text = "Acción:"
        ToolTipItem44.ImageOptions.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ToolTipItem44.Text = "Cambiar Empresa"
        SuperToolTip31.Items.Add(ToolTipTitleItem36)
        SuperToolTip31.Items.Add(ToolTipSeparatorItem36)
        SuperToolTip31.Items.Add(ToolTipItem44)
        Me.nbCambioEmpresa.SuperTip = SuperToolTip31
        '
        'nbAltaCliPro
        '
        Me.nbAltaCliPro.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbAltaCliPro.Caption = Nothing
        Me.nbAltaCliPro.ImageOptions.SvgImage = CType(resources.GetObject("nbAltaCliPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAltaCliPro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAltaCliPro.Name = "nbAltaCliPro"
        ToolTipTitleItem37.Text = "Acción:"
        ToolTipItem45.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage14"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem45.Text = "Dar de Alta Empresa"
        SuperToolTip32.Items.Add(ToolTipTitleItem37)
        SuperToolTip32.Items.Add(ToolTipSeparatorItem37)
        SuperToolTip32.Items.Add(ToolTipItem45)
        Me.nbAltaCliPro.SuperTip = SuperToolTip32
        Me.nbAltaCliPro.Visible = False
        '
        'nbCliPro
        '
        Me.nbCliPro.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbCliPro.Caption = Nothing
        Me.nbCliPro.ImageOptions.SvgImage = CType(resources.GetObject("nbCliPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCliPro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCliPro.Name = "nbCliPro"
        Me.nbCliPro.Padding = New System.Windows.Forms.Padding(9)
        ToolTipTitleItem38.Text = "Acción:"
        ToolTipItem46.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage15"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem46.LeftIndent = 6
        ToolTipItem46.Text = "Recargar Nombre de Empresas"
        SuperToolTip33.Items.Add(ToolTipTitleItem38)
        SuperToolTip33.Items.Add(ToolTipSeparatorItem38)
        SuperToolTip33.Items.Add(ToolTipItem46)
        Me.nbCliPro.SuperTip = SuperToolTip33
        '
        'nbActuNomCliente
        '
        Me.nbActuNomCliente.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbActuNomCliente.Caption = Nothing
        Me.nbActuNomCliente.ImageOptions.SvgImage = CType(resources.GetObject("nbActuNomCliente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbActuNomCliente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbActuNomCliente.Name = "nbActuNomCliente"
        Me.nbActuNomCliente.Padding = New System.Windows.Forms.Padding(9)
        ToolTipItem47.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipItem47.Appearance.Options.UseFont = True
        ToolTipItem47.Text = "Acción:"
        ToolTipItem48.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage16"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem48.Text = "Unificar Nombres en los Documentos " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Iguala el Nombre d" &
    "el Documentos al de la Ficha"
        SuperToolTip35.Items.Add(ToolTipItem47)
        SuperToolTip35.Items.Add(ToolTipSeparatorItem39)
        SuperToolTip35.Items.Add(ToolTipItem48)
        Me.nbActuNomCliente.SuperTip = SuperToolTip35
        '
        'nbHojaActuaciones
        '
        Me.nbHojaActuaciones.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.nbHojaActuaciones.Caption = Nothing
        Me.nbHojaActuaciones.ImageOptions.SvgImage = CType(resources.GetObject("nbHojaActuaciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbHojaActuaciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbHojaActuaciones.Name = "nbHojaActuaciones"
        Me.nbHojaActuaciones.Padding = New System.Windows.Forms.Padding(9)
        ToolTipTitleItem39.Text = "Acción:"
        ToolTipItem49.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage17"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem49.Text = "Hojas de Ruta de Actuaciones"
        SuperToolTip37.Items.Add(ToolTipTitleItem39)
        SuperToolTip37.Items.Add(ToolTipSeparatorItem40)
        SuperToolTip37.Items.Add(ToolTipItem49)
        Me.nbHojaActuaciones.SuperTip = SuperToolTip37
        '
        'chkEnviado
        '
        Me.chkEnviado.Enabled = False
        Me.chkEnviado.Location = New System.Drawing.Point(1544, 103)
        Me.chkEnviado.Name = "chkEnviado"
        Me.chkEnviado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkEnviado.Properties.Appearance.Options.UseFont = True
        Me.chkEnviado.Properties.Appearance.Options.UseTextOptions = True
        Me.chkEnviado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkEnviado.Properties.AutoHeight = False
        Me.chkEnviado.Properties.Caption = "Enviado por Email"
        Me.chkEnviado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkEnviado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkEnviado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkEnviado.Properties.ReadOnly = True
        Me.chkEnviado.Size = New System.Drawing.Size(192, 19)
        Me.chkEnviado.TabIndex = 1397
        Me.chkEnviado.Tag = "bolEnviado"
        Me.chkEnviado.ToolTipTitle = "Enviado por Email"
        Me.chkEnviado.Visible = False
        '
        'txtNumFactuPresu
        '
        Me.txtNumFactuPresu.EditValue = ""
        Me.txtNumFactuPresu.Enabled = False
        Me.txtNumFactuPresu.EnterMoveNextControl = True
        Me.txtNumFactuPresu.Location = New System.Drawing.Point(1644, 191)
        Me.txtNumFactuPresu.Name = "txtNumFactuPresu"
        Me.txtNumFactuPresu.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNumFactuPresu.Properties.Appearance.Options.UseFont = True
        Me.txtNumFactuPresu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.txtNumFactuPresu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtNumFactuPresu.Properties.AutoHeight = False
        Me.txtNumFactuPresu.Properties.ReadOnly = True
        Me.txtNumFactuPresu.Properties.UseReadOnlyAppearance = False
        Me.txtNumFactuPresu.Size = New System.Drawing.Size(88, 23)
        Me.txtNumFactuPresu.TabIndex = 1782
        Me.txtNumFactuPresu.Tag = "strNumFactura"
        Me.txtNumFactuPresu.ToolTipTitle = "Nº de Factura"
        Me.txtNumFactuPresu.Visible = False
        '
        'slueEvento
        '
        Me.slueEvento.EditValue = " "
        Me.slueEvento.Location = New System.Drawing.Point(890, 159)
        Me.slueEvento.Name = "slueEvento"
        Me.slueEvento.Properties.AdvancedModeOptions.Label = "Tipo Evento"
        Me.slueEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueEvento.Properties.Appearance.Options.UseFont = True
        Me.slueEvento.Properties.AutoHeight = False
        Me.slueEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEvento.Properties.NullText = ""
        Me.slueEvento.Properties.PopupView = Me.slueEventoView
        Me.slueEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEvento.Size = New System.Drawing.Size(170, 36)
        Me.slueEvento.TabIndex = 1717
        Me.slueEvento.Tag = "nCdTipoEvento"
        Me.slueEvento.ToolTipTitle = "Tipo de Evento"
        '
        'slueEventoView
        '
        Me.slueEventoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEventoView.Name = "slueEventoView"
        Me.slueEventoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEventoView.OptionsView.ShowGroupPanel = False
        '
        'slueNombre
        '
        Me.slueNombre.EditValue = ""
        Me.slueNombre.Location = New System.Drawing.Point(0, 110)
        Me.slueNombre.Name = "slueNombre"
    End Sub

End Class
