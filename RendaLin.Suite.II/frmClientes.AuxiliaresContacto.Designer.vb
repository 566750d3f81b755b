Partial Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientes))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.txtRefProve.EditValue = ""
        Me.txtRefProve.EnterMoveNextControl = True
        Me.txtRefProve.Location = New System.Drawing.Point(725, 132)
        Me.txtRefProve.Name = "txtRefProve"
        Me.txtRefProve.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefProve.Properties.Appearance.Options.UseFont = True
        Me.txtRefProve.Properties.AutoHeight = False
        Me.txtRefProve.Size = New System.Drawing.Size(98, 23)
        Me.txtRefProve.TabIndex = 71
        Me.txtRefProve.Tag = "strRefProve"
        Me.txtRefProve.ToolTipTitle = "Código de Proveedor"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl13.Location = New System.Drawing.Point(897, 80)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl13.TabIndex = 565
        Me.LabelControl13.Text = "Regimen"
        '
        'txtPorRe
        '
        Me.txtPorRe.EditValue = ""
        Me.txtPorRe.Enabled = False
        Me.txtPorRe.EnterMoveNextControl = True
        Me.txtPorRe.Location = New System.Drawing.Point(1188, 48)
        Me.txtPorRe.Name = "txtPorRe"
        Me.txtPorRe.Properties.AccessibleName = "Porcentaje"
        Me.txtPorRe.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorRe.Properties.Appearance.Options.UseFont = True
        Me.txtPorRe.Properties.AutoHeight = False
        Me.txtPorRe.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorRe.Properties.ReadOnly = True
        Me.txtPorRe.Size = New System.Drawing.Size(54, 23)
        Me.txtPorRe.TabIndex = 543
        '
        'txtPorIva
        '
        Me.txtPorIva.EditValue = ""
        Me.txtPorIva.Enabled = False
        Me.txtPorIva.EnterMoveNextControl = True
        Me.txtPorIva.Location = New System.Drawing.Point(1128, 48)
        Me.txtPorIva.Name = "txtPorIva"
        Me.txtPorIva.Properties.AccessibleName = "Porcentaje"
        Me.txtPorIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorIva.Properties.Appearance.Options.UseFont = True
        Me.txtPorIva.Properties.AutoHeight = False
        Me.txtPorIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorIva.Properties.ReadOnly = True
        Me.txtPorIva.Size = New System.Drawing.Size(54, 23)
        Me.txtPorIva.TabIndex = 522
        '
        'slueTipoIva
        '
        Me.slueTipoIva.EditValue = ""
        Me.slueTipoIva.EnterMoveNextControl = True
        Me.slueTipoIva.Location = New System.Drawing.Point(973, 48)
        Me.slueTipoIva.Name = "slueTipoIva"
        Me.slueTipoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTipoIva.Properties.Appearance.Options.UseFont = True
        Me.slueTipoIva.Properties.AutoHeight = False
        Me.slueTipoIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIva.Properties.NullText = ""
        Me.slueTipoIva.Properties.PopupView = Me.slueViewTipoIva
        Me.slueTipoIva.Size = New System.Drawing.Size(149, 23)
        Me.slueTipoIva.TabIndex = 50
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
        'LabelControl14
        '
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LabelControl14.LineVisible = True
        Me.LabelControl14.Location = New System.Drawing.Point(373, 0)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(11, 217)
        Me.LabelControl14.TabIndex = 1812
        '
        'PanelControl11
        '
        Me.PanelControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl11.Appearance.Options.UseBackColor = True
        Me.PanelControl11.Controls.Add(Me.LabelControl1)
        Me.PanelControl11.Controls.Add(Me.LabelControl34)
        Me.PanelControl11.Controls.Add(Me.cmdEtiquetasTrasnporte)
        Me.PanelControl11.Controls.Add(Me.LabelControl45)
        Me.PanelControl11.Controls.Add(Me.btnAlma)
        Me.PanelControl11.Controls.Add(Me.LabelControl36)
        Me.PanelControl11.Controls.Add(Me.cmdBancoCobro)
        Me.PanelControl11.Controls.Add(Me.LabelControl43)
        Me.PanelControl11.Controls.Add(Me.cmdBanco)
        Me.PanelControl11.Controls.Add(Me.LabelControl49)
        Me.PanelControl11.Controls.Add(Me.cmdDomicilios)
        Me.PanelControl11.Controls.Add(Me.LabelControl50)
        Me.PanelControl11.Controls.Add(Me.btnClasificacion)
        Me.PanelControl11.Controls.Add(Me.slueDomiEnvio)
        Me.PanelControl11.Controls.Add(Me.btnTipo)
        Me.PanelControl11.Controls.Add(Me.txtFax)
        Me.PanelControl11.Controls.Add(Me.btnGrupo)
        Me.PanelControl11.Controls.Add(Me.txtTel)
        Me.PanelControl11.Controls.Add(Me.btnRuta)
        Me.PanelControl11.Controls.Add(Me.txtWeb)
        Me.PanelControl11.Controls.Add(Me.btnZona)
        Me.PanelControl11.Controls.Add(Me.txtMovil)
        Me.PanelControl11.Controls.Add(Me.btnRepre)
        Me.PanelControl11.Controls.Add(Me.slueBancoCobro)
        Me.PanelControl11.Controls.Add(Me.btnTransporte)
        Me.PanelControl11.Controls.Add(Me.LabelControl10)
        Me.PanelControl11.Controls.Add(Me.btnFormaPago)
        Me.PanelControl11.Controls.Add(Me.slueFormaPago)
        Me.PanelControl11.Controls.Add(Me.picFoto)
        Me.PanelControl11.Controls.Add(Me.LabelControl9)
        Me.PanelControl11.Controls.Add(Me.LabelControl72)
        Me.PanelControl11.Controls.Add(Me.slueAlmacen)
        Me.PanelControl11.Controls.Add(Me.LabelControl71)
        Me.PanelControl11.Controls.Add(Me.slueRepresentante)
        Me.PanelControl11.Controls.Add(Me.LabelControl8)
        Me.PanelControl11.Controls.Add(Me.LabelControl64)
        Me.PanelControl11.Controls.Add(Me.LabelControl7)
        Me.PanelControl11.Controls.Add(Me.slueFormatoAlb)
        Me.PanelControl11.Controls.Add(Me.slueGrupos)
        Me.PanelControl11.Controls.Add(Me.LabelControl69)
        Me.PanelControl11.Controls.Add(Me.txtExtension)
        Me.PanelControl11.Controls.Add(Me.slueFormatoPre)
        Me.PanelControl11.Controls.Add(Me.slueRuta)
        Me.PanelControl11.Controls.Add(Me.slueFormatoFac)
        Me.PanelControl11.Controls.Add(Me.txtInfoDomicilio)
        Me.PanelControl11.Controls.Add(Me.LabelControl51)
        Me.PanelControl11.Controls.Add(Me.slueSerieOR)
        Me.PanelControl11.Controls.Add(Me.LabelControl52)
        Me.PanelControl11.Controls.Add(Me.slueZona)
        Me.PanelControl11.Controls.Add(Me.LabelControl35)
        Me.PanelControl11.Controls.Add(Me.LabelControl6)
        Me.PanelControl11.Controls.Add(Me.LabelControl62)
        Me.PanelControl11.Controls.Add(Me.slueFormatoRec)
        Me.PanelControl11.Controls.Add(Me.LabelControl42)
        Me.PanelControl11.Controls.Add(Me.slueTipoCli)
        Me.PanelControl11.Controls.Add(Me.LabelControl22)
        Me.PanelControl11.Controls.Add(Me.LabelControl39)
        Me.PanelControl11.Controls.Add(Me.LabelControl63)
        Me.PanelControl11.Controls.Add(Me.txtEmail)
        Me.PanelControl11.Controls.Add(Me.slueFormatoPed)
        Me.PanelControl11.Controls.Add(Me.slueClasi)
        Me.PanelControl11.Controls.Add(Me.LabelControl19)
        Me.PanelControl11.Controls.Add(Me.txtPais)
        Me.PanelControl11.Controls.Add(Me.slueSeriePre)
        Me.PanelControl11.Controls.Add(Me.slueTransportista)
        Me.PanelControl11.Controls.Add(Me.txtDomicilio)
        Me.PanelControl11.Controls.Add(Me.LabelControl4)
        Me.PanelControl11.Controls.Add(Me.LabelControl2)
        Me.PanelControl11.Controls.Add(Me.LabelControl40)
        Me.PanelControl11.Controls.Add(Me.slueIdBanco)
        Me.PanelControl11.Controls.Add(Me.slueSerieFac)
        Me.PanelControl11.Controls.Add(Me.LabelControl47)
        Me.PanelControl11.Controls.Add(Me.txtInfoBanco)
        Me.PanelControl11.Controls.Add(Me.slueSeriePed)
        Me.PanelControl11.Controls.Add(Me.slueFormatoOR)
        Me.PanelControl11.Controls.Add(Me.txtCodPos)
        Me.PanelControl11.Controls.Add(Me.txtProvincia)
        Me.PanelControl11.Controls.Add(Me.LabelControl37)
        Me.PanelControl11.Controls.Add(Me.slueSerieAlb)
        Me.PanelControl11.Controls.Add(Me.LabelControl3)
        Me.PanelControl11.Controls.Add(Me.txtPoblacion)
        Me.PanelControl11.Controls.Add(Me.LabelControl41)
        Me.PanelControl11.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl11.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl11.Name = "PanelControl11"
        Me.PanelControl11.Size = New System.Drawing.Size(1752, 297)
        Me.PanelControl11.TabIndex = 1664
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(2, 289)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1748, 6)
        Me.LabelControl1.TabIndex = 1812
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.Location = New System.Drawing.Point(23, 31)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(89, 15)
        Me.LabelControl34.TabIndex = 1716
        Me.LabelControl34.Text = "DATOS FISCALES"
        '
        'cmdEtiquetasTrasnporte
        '
        Me.cmdEtiquetasTrasnporte.AccessibleDescription = "NOBLOQUEAR"
        Me.cmdEtiquetasTrasnporte.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEtiquetasTrasnporte.Appearance.Options.UseFont = True
        Me.cmdEtiquetasTrasnporte.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdEtiquetasTrasnporte.ImageOptions.SvgImage = CType(resources.GetObject("cmdEtiquetasTrasnporte.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdEtiquetasTrasnporte.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdEtiquetasTrasnporte.Location = New System.Drawing.Point(767, 78)
        Me.cmdEtiquetasTrasnporte.Name = "cmdEtiquetasTrasnporte"
        Me.cmdEtiquetasTrasnporte.Size = New System.Drawing.Size(25, 23)
        ToolTipTitleItem2.Text = "Acción:"
        ToolTipItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem2.Text = "Imprimir Etiquetas Transporte"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmdEtiquetasTrasnporte.SuperTip = SuperToolTip2
        Me.cmdEtiquetasTrasnporte.TabIndex = 1808
        Me.cmdEtiquetasTrasnporte.Visible = False
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl45.Appearance.Options.UseFont = True
        Me.LabelControl45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl45.Location = New System.Drawing.Point(41, 250)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(78, 15)
        Me.LabelControl45.TabIndex = 1398
        Me.LabelControl45.Text = "Nuestro Banco"
        '
        'btnAlma
        '
        Me.btnAlma.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlma.Appearance.Options.UseFont = True
        Me.btnAlma.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnAlma.ImageOptions.SvgImage = CType(resources.GetObject("btnAlma.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAlma.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnAlma.Location = New System.Drawing.Point(655, 246)
        Me.btnAlma.Name = "btnAlma"
        Me.btnAlma.Size = New System.Drawing.Size(25, 23)
        Me.btnAlma.TabIndex = 1807
        Me.btnAlma.Visible = False
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl36.Location = New System.Drawing.Point(41, 226)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl36.TabIndex = 1401
        Me.LabelControl36.Text = "Bancos"
        '
        'cmdBancoCobro
        '
        Me.cmdBancoCobro.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBancoCobro.Appearance.Options.UseFont = True
        Me.cmdBancoCobro.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdBancoCobro.ImageOptions.SvgImage = CType(resources.GetObject("cmdBancoCobro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdBancoCobro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdBancoCobro.Location = New System.Drawing.Point(8, 246)
        Me.cmdBancoCobro.Name = "cmdBancoCobro"
        Me.cmdBancoCobro.Size = New System.Drawing.Size(25, 23)
        Me.cmdBancoCobro.TabIndex = 1806
        Me.cmdBancoCobro.Visible = False
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl43.Location = New System.Drawing.Point(41, 202)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(56, 15)
        Me.LabelControl43.TabIndex = 1402
        Me.LabelControl43.Text = "Domicilios"
        '
        'cmdBanco
        '
        Me.cmdBanco.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBanco.Appearance.Options.UseFont = True
        Me.cmdBanco.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdBanco.ImageOptions.SvgImage = CType(resources.GetObject("cmdBanco.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdBanco.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdBanco.Location = New System.Drawing.Point(8, 222)
        Me.cmdBanco.Name = "cmdBanco"
        Me.cmdBanco.Size = New System.Drawing.Size(25, 23)
        Me.cmdBanco.TabIndex = 1805
        Me.cmdBanco.Visible = False
        '
        'LabelControl49
        '
        Me.LabelControl49.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl49.Appearance.Options.UseFont = True
        Me.LabelControl49.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl49.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl49.Location = New System.Drawing.Point(688, 106)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(54, 15)
        Me.LabelControl49.TabIndex = 1408
        Me.LabelControl49.Text = "Comercial"
        '
        'cmdDomicilios
        '
        Me.cmdDomicilios.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDomicilios.Appearance.Options.UseFont = True
        Me.cmdDomicilios.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdDomicilios.ImageOptions.SvgImage = CType(resources.GetObject("cmdDomicilios.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdDomicilios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdDomicilios.Location = New System.Drawing.Point(8, 198)
        Me.cmdDomicilios.Name = "cmdDomicilios"
        Me.cmdDomicilios.Size = New System.Drawing.Size(25, 23)
        Me.cmdDomicilios.TabIndex = 1804
        Me.cmdDomicilios.Visible = False
        '
        'LabelControl50
        '
        Me.LabelControl50.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl50.Appearance.Options.UseFont = True
        Me.LabelControl50.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl50.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl50.Location = New System.Drawing.Point(688, 82)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(68, 15)
        Me.LabelControl50.TabIndex = 1406
        Me.LabelControl50.Text = "Transportista"
        '
        'btnClasificacion
        '
        Me.btnClasificacion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClasificacion.Appearance.Options.UseFont = True
        Me.btnClasificacion.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnClasificacion.ImageOptions.SvgImage = CType(resources.GetObject("btnClasificacion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnClasificacion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnClasificacion.Location = New System.Drawing.Point(655, 222)
        Me.btnClasificacion.Name = "btnClasificacion"
        Me.btnClasificacion.Size = New System.Drawing.Size(25, 23)
        Me.btnClasificacion.TabIndex = 1803
        Me.btnClasificacion.Visible = False
        '
        'slueDomiEnvio
        '
        Me.slueDomiEnvio.EditValue = ""
        Me.slueDomiEnvio.Location = New System.Drawing.Point(129, 198)
        Me.slueDomiEnvio.Name = "slueDomiEnvio"
        Me.slueDomiEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueDomiEnvio.Properties.Appearance.Options.UseFont = True
        Me.slueDomiEnvio.Properties.AutoHeight = False
        Me.slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueDomiEnvio.Properties.NullText = ""
        Me.slueDomiEnvio.Properties.PopupView = Me.slueViewDomicilio
        Me.slueDomiEnvio.Size = New System.Drawing.Size(20, 23)
        Me.slueDomiEnvio.TabIndex = 1292
        Me.slueDomiEnvio.Tag = "numCdDomiEnvio"
        Me.slueDomiEnvio.ToolTipTitle = "Código Domicílio"
        '
        'slueViewDomicilio
        '
        Me.slueViewDomicilio.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewDomicilio.Name = "slueViewDomicilio"
        Me.slueViewDomicilio.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewDomicilio.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewDomicilio.OptionsView.ShowGroupPanel = False
        '
        'btnTipo
        '
        Me.btnTipo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTipo.Appearance.Options.UseFont = True
        Me.btnTipo.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnTipo.ImageOptions.SvgImage = CType(resources.GetObject("btnTipo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnTipo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnTipo.Location = New System.Drawing.Point(655, 198)
        Me.btnTipo.Name = "btnTipo"
        Me.btnTipo.Size = New System.Drawing.Size(25, 23)
        Me.btnTipo.TabIndex = 1802
        Me.btnTipo.Visible = False
        '
        'txtFax
        '
        Me.txtFax.EditValue = ""
        Me.txtFax.EnterMoveNextControl = True
        Me.txtFax.Location = New System.Drawing.Point(491, 174)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Properties.Appearance.Options.UseFont = True
        Me.txtFax.Properties.AutoHeight = False
        Me.txtFax.Size = New System.Drawing.Size(110, 23)
        Me.txtFax.TabIndex = 19
        Me.txtFax.Tag = "strFax"
        Me.txtFax.ToolTipTitle = "Fax"
        '
        'btnGrupo
        '
        Me.btnGrupo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrupo.Appearance.Options.UseFont = True
        Me.btnGrupo.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnGrupo.ImageOptions.SvgImage = CType(resources.GetObject("btnGrupo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnGrupo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnGrupo.Location = New System.Drawing.Point(655, 174)
        Me.btnGrupo.Name = "btnGrupo"
        Me.btnGrupo.Size = New System.Drawing.Size(25, 23)
        Me.btnGrupo.TabIndex = 1801
        Me.btnGrupo.Visible = False
        '
        'txtTel
        '
        Me.txtTel.EditValue = ""
        Me.txtTel.EnterMoveNextControl = True
        Me.txtTel.Location = New System.Drawing.Point(177, 174)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Properties.Appearance.Options.UseFont = True
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Size = New System.Drawing.Size(128, 23)
        Me.txtTel.TabIndex = 17
        Me.txtTel.Tag = "strTelefo"
        Me.txtTel.ToolTipTitle = "Teléfono"
        '
        'btnRuta
        '
        Me.btnRuta.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRuta.Appearance.Options.UseFont = True
        Me.btnRuta.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnRuta.ImageOptions.SvgImage = CType(resources.GetObject("btnRuta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRuta.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRuta.Location = New System.Drawing.Point(655, 150)
        Me.btnRuta.Name = "btnRuta"
        Me.btnRuta.Size = New System.Drawing.Size(25, 23)
        Me.btnRuta.TabIndex = 1800
        Me.btnRuta.Visible = False
        '
        'txtWeb
        '
        Me.txtWeb.EditValue = ""
        Me.txtWeb.EnterMoveNextControl = True
        Me.txtWeb.Location = New System.Drawing.Point(129, 150)
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeb.Properties.Appearance.Options.UseFont = True
        Me.txtWeb.Properties.AutoHeight = False
        Me.txtWeb.Size = New System.Drawing.Size(472, 23)
        Me.txtWeb.TabIndex = 15
        Me.txtWeb.Tag = "strWEB"
        Me.txtWeb.ToolTipTitle = "Página WEB"
        '
        'btnZona
        '
        Me.btnZona.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZona.Appearance.Options.UseFont = True
        Me.btnZona.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnZona.ImageOptions.SvgImage = CType(resources.GetObject("btnZona.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnZona.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnZona.Location = New System.Drawing.Point(655, 126)
        Me.btnZona.Name = "btnZona"
        Me.btnZona.Size = New System.Drawing.Size(25, 23)
        Me.btnZona.TabIndex = 1799
        Me.btnZona.Visible = False
        '
        'txtMovil
        '
        Me.txtMovil.EditValue = ""
        Me.txtMovil.EnterMoveNextControl = True
        Me.txtMovil.Location = New System.Drawing.Point(345, 174)
        Me.txtMovil.Name = "txtMovil"
        Me.txtMovil.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMovil.Properties.Appearance.Options.UseFont = True
        Me.txtMovil.Properties.AutoHeight = False
        Me.txtMovil.Size = New System.Drawing.Size(121, 23)
        Me.txtMovil.TabIndex = 18
        Me.txtMovil.Tag = "strMovil"
        Me.txtMovil.ToolTipTitle = "Móvil"
        '
        'btnRepre
        '
        Me.btnRepre.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRepre.Appearance.Options.UseFont = True
        Me.btnRepre.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnRepre.ImageOptions.SvgImage = CType(resources.GetObject("btnRepre.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRepre.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRepre.Location = New System.Drawing.Point(655, 102)
        Me.btnRepre.Name = "btnRepre"
        Me.btnRepre.Size = New System.Drawing.Size(25, 23)
        Me.btnRepre.TabIndex = 1798
        Me.btnRepre.Visible = False
        '
        'slueBancoCobro
        '
        Me.slueBancoCobro.EditValue = ""
        Me.slueBancoCobro.EnterMoveNextControl = True
        Me.slueBancoCobro.Location = New System.Drawing.Point(129, 246)
        Me.slueBancoCobro.Name = "slueBancoCobro"
        Me.slueBancoCobro.Properties.AccessibleName = "TEXTO"
        Me.slueBancoCobro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueBancoCobro.Properties.Appearance.Options.UseFont = True
        Me.slueBancoCobro.Properties.AutoHeight = False
        Me.slueBancoCobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueBancoCobro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueBancoCobro.Properties.NullText = ""
        Me.slueBancoCobro.Properties.PopupView = Me.slueBancoCobroView
        Me.slueBancoCobro.Size = New System.Drawing.Size(472, 23)
        Me.slueBancoCobro.TabIndex = 31
        Me.slueBancoCobro.Tag = "strBancoCobro"
        Me.slueBancoCobro.ToolTipTitle = "Banco de Cobro"
        '
        'slueBancoCobroView
        '
        Me.slueBancoCobroView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoCobroView.Name = "slueBancoCobroView"
        Me.slueBancoCobroView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoCobroView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoCobroView.OptionsView.ShowGroupPanel = False
        '
        'btnTransporte
        '
        Me.btnTransporte.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTransporte.Appearance.Options.UseFont = True
        Me.btnTransporte.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnTransporte.ImageOptions.SvgImage = CType(resources.GetObject("btnTransporte.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnTransporte.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnTransporte.Location = New System.Drawing.Point(655, 78)
        Me.btnTransporte.Name = "btnTransporte"
        Me.btnTransporte.Size = New System.Drawing.Size(25, 23)
        Me.btnTransporte.TabIndex = 1797
        Me.btnTransporte.Visible = False
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl10.Location = New System.Drawing.Point(311, 178)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(30, 15)
        Me.LabelControl10.TabIndex = 380
        Me.LabelControl10.Text = "Móvil"
        '
        'btnFormaPago
        '
        Me.btnFormaPago.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFormaPago.Appearance.Options.UseFont = True
        Me.btnFormaPago.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnFormaPago.ImageOptions.SvgImage = CType(resources.GetObject("btnFormaPago.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFormaPago.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnFormaPago.Location = New System.Drawing.Point(655, 54)
        Me.btnFormaPago.Name = "btnFormaPago"
        Me.btnFormaPago.Size = New System.Drawing.Size(25, 23)
        Me.btnFormaPago.TabIndex = 1796
        Me.btnFormaPago.Visible = False
        '
        'slueFormaPago
        '
        Me.slueFormaPago.EditValue = ""
        Me.slueFormaPago.EnterMoveNextControl = True
        Me.slueFormaPago.Location = New System.Drawing.Point(795, 54)
        Me.slueFormaPago.Name = "slueFormaPago"
        Me.slueFormaPago.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFormaPago.Properties.Appearance.Options.UseFont = True
        Me.slueFormaPago.Properties.AutoHeight = False
        Me.slueFormaPago.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormaPago.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueFormaPago.Properties.NullText = ""
        Me.slueFormaPago.Properties.PopupView = Me.slueViewFormaPago
        Me.slueFormaPago.Size = New System.Drawing.Size(276, 23)
        Me.slueFormaPago.TabIndex = 21
        Me.slueFormaPago.Tag = "numCdFormaPago"
        Me.slueFormaPago.ToolTipTitle = "Código Forma de Pago"
        '
        'slueViewFormaPago
        '
        Me.slueViewFormaPago.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormaPago.Name = "slueViewFormaPago"
        Me.slueViewFormaPago.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormaPago.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormaPago.OptionsView.ShowGroupPanel = False
        '
        'picFoto
        '
        Me.picFoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFoto.EditValue = CType(resources.GetObject("picFoto.EditValue"), Object)
        Me.picFoto.Location = New System.Drawing.Point(1527, 52)
        Me.picFoto.Name = "picFoto"
        Me.picFoto.Properties.InitialImageOptions.Image = CType(resources.GetObject("picFoto.Properties.InitialImageOptions.Image"), System.Drawing.Image)
        Me.picFoto.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picFoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.StretchVertical
        Me.picFoto.Size = New System.Drawing.Size(160, 142)
        Me.picFoto.TabIndex = 1384
        Me.picFoto.Tag = "imgFoto"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl9.Location = New System.Drawing.Point(472, 178)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(18, 15)
        Me.LabelControl9.TabIndex = 377
        Me.LabelControl9.Text = "Fax"
        '
        'LabelControl72
        '
        Me.LabelControl72.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl72.Appearance.Options.UseFont = True
        Me.LabelControl72.Location = New System.Drawing.Point(1143, 31)
        Me.LabelControl72.Name = "LabelControl72"
        Me.LabelControl72.Size = New System.Drawing.Size(108, 15)
        Me.LabelControl72.TabIndex = 1718
        Me.LabelControl72.Text = "FORMATOS y SERIES"
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(795, 246)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Size = New System.Drawing.Size(276, 23)
        Me.slueAlmacen.TabIndex = 30
        Me.slueAlmacen.Tag = "numCdAlmacen"
        Me.slueAlmacen.ToolTipTitle = "Código Almacen"
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'LabelControl71
        '
        Me.LabelControl71.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl71.Appearance.Options.UseFont = True
        Me.LabelControl71.Location = New System.Drawing.Point(688, 31)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(85, 15)
        Me.LabelControl71.TabIndex = 1717
        Me.LabelControl71.Text = "CLASIFICACION"
        '
        'slueRepresentante
        '
        Me.slueRepresentante.EditValue = ""
        Me.slueRepresentante.EnterMoveNextControl = True
        Me.slueRepresentante.Location = New System.Drawing.Point(795, 102)
        Me.slueRepresentante.Name = "slueRepresentante"
        Me.slueRepresentante.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRepresentante.Properties.Appearance.Options.UseFont = True
        Me.slueRepresentante.Properties.AutoHeight = False
        Me.slueRepresentante.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRepresentante.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRepresentante.Properties.NullText = ""
        Me.slueRepresentante.Properties.PopupView = Me.slueViewRepresentante
        Me.slueRepresentante.Size = New System.Drawing.Size(276, 23)
        Me.slueRepresentante.TabIndex = 24
    End Sub

End Class
