Partial Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmPedidosClientes))
        Dim SuperToolTip35 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem69 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem35 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem73 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.txtDirectorRO.Properties.UseReadOnlyAppearance = False
        Me.txtDirectorRO.Size = New System.Drawing.Size(273, 23)
        Me.txtDirectorRO.TabIndex = 1794
        Me.txtDirectorRO.Tag = "sDirectorRO"
        Me.txtDirectorRO.ToolTipTitle = "Su Nº de Documento"
        Me.LabelControl105.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl105.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl105.Appearance.Options.UseBackColor = True
        Me.LabelControl105.Appearance.Options.UseFont = True
        Me.LabelControl105.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl105.Location = New System.Drawing.Point(3, 86)
        Me.LabelControl105.Name = "LabelControl105"
        Me.LabelControl105.Size = New System.Drawing.Size(45, 15)
        Me.LabelControl105.TabIndex = 1793
        Me.LabelControl105.Text = "Director:"
        Me.LabelControl104.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl104.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl104.Appearance.Options.UseBackColor = True
        Me.LabelControl104.Appearance.Options.UseFont = True
        Me.LabelControl104.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl104.Location = New System.Drawing.Point(3, 60)
        Me.LabelControl104.Name = "LabelControl104"
        Me.LabelControl104.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl104.TabIndex = 1792
        Me.LabelControl104.Text = "Tipo Rodaje:"
        Me.cboTiporRodajeRO.EditValue = ""
        Me.cboTiporRodajeRO.EnterMoveNextControl = True
        Me.cboTiporRodajeRO.Location = New System.Drawing.Point(74, 56)
        Me.cboTiporRodajeRO.Name = "cboTiporRodajeRO"
        Me.cboTiporRodajeRO.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTiporRodajeRO.Properties.Appearance.Options.UseFont = True
        Me.cboTiporRodajeRO.Properties.AutoHeight = False
        Me.cboTiporRodajeRO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cboTiporRodajeRO.Size = New System.Drawing.Size(273, 23)
        Me.cboTiporRodajeRO.TabIndex = 1791
        Me.cboTiporRodajeRO.Tag = "sTipoRO"
        Me.cboTiporRodajeRO.ToolTipTitle = "Regimen de IVA"
        Me.TileNavPane7.Appearance.Options.UseFont = True
        Me.TileNavPane7.Buttons.Add(Me.nbVolverDatos)
        Me.TileNavPane7.DefaultCategory.Name = "TileNavCategory13"
        Me.TileNavPane7.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane7.Location = New System.Drawing.Point(171, 18)
        Me.TileNavPane7.Name = "TileNavPane7"
        Me.TileNavPane7.Size = New System.Drawing.Size(38, 25)
        Me.TileNavPane7.TabIndex = 1790
        Me.TileNavPane7.Text = "1"
        Me.nbVolverDatos.Caption = Nothing
        Me.nbVolverDatos.ImageOptions.SvgImage = CType(resources.GetObject("nbVolverDatos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbVolverDatos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbVolverDatos.Name = "nbVolverDatos"
        Me.nbVolverDatos.Padding = New System.Windows.Forms.Padding(3)
        ToolTipTitleItem69.Text = "Acción:"
        ToolTipItem73.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage17"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem73.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem73.Text = "Volver a Datos"
        SuperToolTip35.Items.Add(ToolTipTitleItem69)
        SuperToolTip35.Items.Add(ToolTipSeparatorItem35)
        SuperToolTip35.Items.Add(ToolTipItem73)
        Me.nbVolverDatos.SuperTip = SuperToolTip35
        Me.LabelControl103.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl103.Appearance.Options.UseFont = True
        Me.LabelControl103.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl103.Location = New System.Drawing.Point(9, 23)
        Me.LabelControl103.Name = "LabelControl103"
        Me.LabelControl103.Size = New System.Drawing.Size(146, 17)
        Me.LabelControl103.TabIndex = 1789
        Me.LabelControl103.Tag = ""
        Me.LabelControl103.Text = "CLASIFICACIÓN RODAJE"
        Me.PanelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl6.Appearance.Options.UseBackColor = True
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.LabelControl25)
        Me.PanelControl6.Controls.Add(Me.TileNavPane1)
        Me.PanelControl6.Controls.Add(Me.LabelControl71)
        Me.PanelControl6.Controls.Add(Me.TileNavPane8)
        Me.PanelControl6.Controls.Add(Me.cmdRegAnterior)
        Me.PanelControl6.Controls.Add(Me.LabelControl72)
        Me.PanelControl6.Controls.Add(Me.TileNavPane9)
        Me.PanelControl6.Controls.Add(Me.LabelControl75)
        Me.PanelControl6.Controls.Add(Me.cmdRegSiguiente)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1764, 70)
        Me.PanelControl6.TabIndex = 1798
        Me.LabelControl25.AccessibleName = "NOCAMBIAR"
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl25.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(1764, 4)
        Me.LabelControl25.TabIndex = 1791
        Me.TileNavPane1.Appearance.Options.UseFont = True
        Me.TileNavPane1.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TileNavPane1.Buttons.Add(Me.lblUltimoNum)
        Me.TileNavPane1.Buttons.Add(Me.picCerrado)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory12"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(1516, 45)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(170, 18)
        Me.TileNavPane1.TabIndex = 1759
        Me.TileNavPane1.Text = "1"
        Me.lblUltimoNum.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.lblUltimoNum.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.picCerrado.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.picCerrado.Appearance.BackColor = System.Drawing.Color.Gold
        Me.picCerrado.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.picCerrado.Appearance.ForeColor = System.Drawing.Color.White
        Me.picCerrado.Appearance.Options.UseBackColor = True
        Me.picCerrado.Appearance.Options.UseFont = True
        Me.picCerrado.Appearance.Options.UseForeColor = True
        Me.picCerrado.Caption = Nothing
        Me.picCerrado.Enabled = False
        Me.picCerrado.ImageOptions.Image = CType(resources.GetObject("picCerrado.ImageOptions.Image"), System.Drawing.Image)
        Me.picCerrado.Name = "picCerrado"
        Me.picCerrado.Visible = False
        Me.LabelControl71.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl71.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl71.LineVisible = True
        Me.LabelControl71.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(1764, 6)
        Me.LabelControl71.TabIndex = 1789
        Me.TileNavPane8.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TileNavPane8.Buttons.Add(Me.nbModoBarra)
        Me.TileNavPane8.Buttons.Add(Me.NavButton4)
        Me.TileNavPane8.Buttons.Add(Me.nbCrm)
        Me.TileNavPane8.Buttons.Add(Me.nbLaser)
        Me.TileNavPane8.Buttons.Add(Me.nbVerOrdenCarga)
        Me.TileNavPane8.Buttons.Add(Me.nbFirma)
        Me.TileNavPane8.Buttons.Add(Me.nbWeb)
        Me.TileNavPane8.Buttons.Add(Me.nbInfoPendientes)
        Me.TileNavPane8.Buttons.Add(Me.cmdFacturarDoc)
        Me.TileNavPane8.DefaultCategory.Name = "TileNavCategory11"
        Me.TileNavPane8.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane8.Location = New System.Drawing.Point(8, 10)
        Me.TileNavPane8.Name = "TileNavPane8"
        Me.TileNavPane8.Size = New System.Drawing.Size(1333, 36)
        Me.TileNavPane8.TabIndex = 1702
        Me.TileNavPane8.Text = "1"
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbModoBarra.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.nbModoBarra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.Appearance.ForeColor = System.Drawing.Color.White
        Me.nbModoBarra.Appearance.Options.UseBackColor = True
        Me.nbModoBarra.Appearance.Options.UseFont = True
        Me.nbModoBarra.Appearance.Options.UseForeColor = True
        Me.nbModoBarra.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceDisabled.Options.UseFont = True
        Me.nbModoBarra.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceHovered.Options.UseFont = True
        Me.nbModoBarra.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceSelected.Options.UseFont = True
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.Name = "nbModoBarra"
        Me.NavButton4.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.NavButton4.Caption = Nothing
        Me.NavButton4.Enabled = False
        Me.NavButton4.Name = "NavButton4"
        Me.NavButton4.Padding = New System.Windows.Forms.Padding(100, -1, -1, -1)
        Me.nbCrm.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbCrm.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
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
        Me.nbLaser.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbLaser.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbLaser.Appearance.Options.UseFont = True
        Me.nbLaser.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbLaser.AppearanceDisabled.Options.UseFont = True
        Me.nbLaser.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbLaser.AppearanceHovered.Options.UseFont = True
        Me.nbLaser.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbLaser.AppearanceSelected.Options.UseFont = True
        Me.nbLaser.Caption = Nothing
        Me.nbLaser.ImageOptions.SvgImage = CType(resources.GetObject("nbLaser.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbLaser.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbLaser.Name = "nbLaser"
        Me.nbLaser.Visible = False
        Me.nbVerOrdenCarga.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbVerOrdenCarga.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbVerOrdenCarga.Appearance.Options.UseFont = True
        Me.nbVerOrdenCarga.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbVerOrdenCarga.AppearanceDisabled.Options.UseFont = True
        Me.nbVerOrdenCarga.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbVerOrdenCarga.AppearanceHovered.Options.UseFont = True
        Me.nbVerOrdenCarga.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbVerOrdenCarga.AppearanceSelected.Options.UseFont = True
        Me.nbVerOrdenCarga.Caption = "Orden de Carga"
        Me.nbVerOrdenCarga.ImageOptions.SvgImage = CType(resources.GetObject("nbVerOrdenCarga.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbVerOrdenCarga.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbVerOrdenCarga.Name = "nbVerOrdenCarga"
        Me.nbVerOrdenCarga.Visible = False
        Me.nbFirma.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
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
        Me.nbWeb.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbWeb.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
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
        Me.nbInfoPendientes.Appearance.BackColor = System.Drawing.Color.Red
        Me.nbInfoPendientes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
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
        Me.cmdFacturarDoc.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.cmdFacturarDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdFacturarDoc.Appearance.Options.UseFont = True
        Me.cmdFacturarDoc.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFacturarDoc.AppearanceDisabled.Options.UseFont = True
        Me.cmdFacturarDoc.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdFacturarDoc.AppearanceHovered.Options.UseFont = True
        Me.cmdFacturarDoc.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdFacturarDoc.AppearanceSelected.Options.UseFont = True
        Me.cmdFacturarDoc.Caption = "Crear Albarán"
        Me.cmdFacturarDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdFacturarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFacturarDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdFacturarDoc.Name = "cmdFacturarDoc"
        Me.cmdFacturarDoc.Visible = False
        Me.cmdRegAnterior.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRegAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegAnterior.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegAnterior.Location = New System.Drawing.Point(1486, 10)
        Me.cmdRegAnterior.Name = "cmdRegAnterior"
        Me.cmdRegAnterior.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegAnterior.TabIndex = 1784
        Me.LabelControl72.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl72.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl72.Appearance.Options.UseBackColor = True
        Me.LabelControl72.Appearance.Options.UseFont = True
        Me.LabelControl72.Appearance.Options.UseForeColor = True
        Me.LabelControl72.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl72.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl72.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl72.Location = New System.Drawing.Point(0, 69)
        Me.LabelControl72.Name = "LabelControl72"
        Me.LabelControl72.Size = New System.Drawing.Size(1764, 1)
        Me.LabelControl72.TabIndex = 1698
        Me.LabelControl72.Tag = ""
        Me.TileNavPane9.Appearance.Options.UseFont = True
        Me.TileNavPane9.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TileNavPane9.Buttons.Add(Me.NavButton7)
        Me.TileNavPane9.DefaultCategory.Name = "TileNavCategory10"
        Me.TileNavPane9.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane9.Location = New System.Drawing.Point(1516, 10)
        Me.TileNavPane9.Name = "TileNavPane9"
        Me.TileNavPane9.Size = New System.Drawing.Size(170, 36)
        Me.TileNavPane9.TabIndex = 1783
        Me.TileNavPane9.Text = "1"
        Me.NavButton7.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Far
        Me.NavButton7.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavButton7.Appearance.Options.UseFont = True
        Me.NavButton7.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavButton7.AppearanceDisabled.Options.UseFont = True
        Me.NavButton7.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton7.AppearanceHovered.Options.UseFont = True
        Me.NavButton7.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton7.AppearanceSelected.Options.UseFont = True
        Me.NavButton7.Caption = "PEDIDOS CLIENTES"
        Me.NavButton7.Name = "NavButton7"
        Me.LabelControl75.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl75.Appearance.Options.UseBackColor = True
        Me.LabelControl75.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl75.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl75.Name = "LabelControl75"
        Me.LabelControl75.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl75.TabIndex = 1394
        Me.cmdRegSiguiente.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRegSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegSiguiente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegSiguiente.Location = New System.Drawing.Point(1686, 10)
        Me.cmdRegSiguiente.Name = "cmdRegSiguiente"
        Me.cmdRegSiguiente.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegSiguiente.TabIndex = 1785
        Me.PanelControl7.Controls.Add(Me.CtlBarraMtoGestion1)
        Me.PanelControl7.Controls.Add(Me.LabelControl3)
        Me.PanelControl7.Controls.Add(Me.SimpleButton1)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(160, 967)
        Me.PanelControl7.TabIndex = 1768
        Me.CtlBarraMtoGestion1.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMtoGestion1.Appearance.Options.UseBackColor = True
        Me.CtlBarraMtoGestion1.BotonCrearDocDeDoc = False
        Me.CtlBarraMtoGestion1.BotonGuardar = False
        Me.CtlBarraMtoGestion1.BotonImprimir = False
        Me.CtlBarraMtoGestion1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBarraMtoGestion1.Location = New System.Drawing.Point(2, 6)
        Me.CtlBarraMtoGestion1.ModoBarra = Nothing
        Me.CtlBarraMtoGestion1.Name = "CtlBarraMtoGestion1"
        Me.CtlBarraMtoGestion1.Size = New System.Drawing.Size(156, 959)
        Me.CtlBarraMtoGestion1.TabIndex = 1721
        Me.LabelControl3.AccessibleName = "NOCAMBIAR"
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(156, 4)
        Me.LabelControl3.TabIndex = 1792
        Me.SimpleButton1.Location = New System.Drawing.Point(12, 962)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(115, 52)
        Me.SimpleButton1.TabIndex = 1722
        Me.SimpleButton1.Text = "Botón de TOMÁS"
        Me.TileNavCategory9.Name = "TileNavCategory9"
        Me.TileNavCategory9.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavCategory8.Name = "TileNavCategory8"
        Me.TileNavCategory8.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavCategory7.Name = "TileNavCategory7"
        Me.TileNavCategory7.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavCategory6.Name = "TileNavCategory6"
        Me.TileNavCategory6.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1928, 967)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Name = "frmPedidosClientes"
        Me.Text = "PEDIDOS CLIENTES"
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.NavigationFrameDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrameDetalle.ResumeLayout(False)
        Me.NavigationPage5.ResumeLayout(False)
        Me.NavigationPage5.PerformLayout()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl11.ResumeLayout(False)
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        CType(Me.GridDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscar.ResumeLayout(False)
        CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl13.ResumeLayout(False)
        CType(Me.scBuscarDetalles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGastosGenerales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpAñadir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage6.ResumeLayout(False)
        Me.NavigationPage6.PerformLayout()
        CType(Me.txtCtaContable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMonoIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTipoIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTipoIva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRegiIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage21.ResumeLayout(False)
        Me.NavigationPage21.PerformLayout()
        CType(Me.cboMesNcobro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasCobro2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasCobro1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPortesPagados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComiRepre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl19.ResumeLayout(False)
        Me.PanelControl19.PerformLayout()
        CType(Me.txtTarifa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCerrado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlquiler.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOrdenCarga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModificado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage11.ResumeLayout(False)
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl9.ResumeLayout(False)
        CType(Me.lstProcesos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationFramePie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFramePie.ResumeLayout(False)
        Me.NavigationPage3.ResumeLayout(False)
        CType(Me.chkDtoPorImp.Properties, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
