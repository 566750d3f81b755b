Partial Class frmEF_Efactura
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEF_Efactura))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.HyperLinkEdit1 = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.btnFacElec = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtIdR = New DevExpress.XtraEditors.TextEdit()
        Me.txtRolR = New DevExpress.XtraEditors.TextEdit()
        Me.txtPobR = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvR = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdF = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroF = New DevExpress.XtraEditors.TextEdit()
        Me.txtRolF = New DevExpress.XtraEditors.TextEdit()
        Me.txtPobF = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvF = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvP = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdP = New DevExpress.XtraEditors.TextEdit()
        Me.txtPobP = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroP = New DevExpress.XtraEditors.TextEdit()
        Me.txtRolP = New DevExpress.XtraEditors.TextEdit()
        Me.txtModalidad = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTipoEmisor = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdentiLote = New DevExpress.XtraEditors.TextEdit()
        Me.txtTipoPersona = New DevExpress.XtraEditors.TextEdit()
        Me.txtTipoResidencia = New DevExpress.XtraEditors.TextEdit()
        Me.txtTipoFactura = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.txtClaseFactura = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNombreEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCifEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtDireccionEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodPosEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacionEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvinciaEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtWWW = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmailEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtTel2Empresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtTel1Empresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtFaxEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.slueIdBanco = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewIdBanco = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDomicilioB = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacionB = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodPosB = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvinciaB = New DevExpress.XtraEditors.TextEdit()
        Me.txtPaisB = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmailB = New DevExpress.XtraEditors.TextEdit()
        Me.txtIban = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSucursal = New DevExpress.XtraEditors.TextEdit()
        Me.txtEntidad = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCif = New DevExpress.XtraEditors.TextEdit()
        Me.txtDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodPos = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacion = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvincia = New DevExpress.XtraEditors.TextEdit()
        Me.txtPais = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMovil = New DevExpress.XtraEditors.TextEdit()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtFax = New DevExpress.XtraEditors.TextEdit()
        Me.txtDirP = New DevExpress.XtraEditors.TextEdit()
        Me.txtCPP = New DevExpress.XtraEditors.TextEdit()
        Me.txtCPR = New DevExpress.XtraEditors.TextEdit()
        Me.txtDirR = New DevExpress.XtraEditors.TextEdit()
        Me.txtDirF = New DevExpress.XtraEditors.TextEdit()
        Me.txtCPF = New DevExpress.XtraEditors.TextEdit()
        Me.chkAnota = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumeroR = New DevExpress.XtraEditors.TextEdit()
        CType(Me.HyperLinkEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRolR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPobR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRolF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPobF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPobP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRolP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtModalidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoEmisor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentiLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoPersona.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoResidencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoFactura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClaseFactura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCifEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDireccionEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPosEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacionEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvinciaEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel2Empresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel1Empresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFaxEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomicilioB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacionB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPosB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvinciaB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaisB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSucursal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEntidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMovil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDirP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCPP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCPR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDirR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDirF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCPF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.txtNumeroR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HyperLinkEdit1
        '
        Me.HyperLinkEdit1.EditValue = "https://face.gob.es/es/facturas/validar-visualizar-facturas"
        Me.HyperLinkEdit1.Location = New System.Drawing.Point(685, 708)
        Me.HyperLinkEdit1.Name = "HyperLinkEdit1"
        Me.HyperLinkEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HyperLinkEdit1.Properties.Appearance.Options.UseFont = True
        Me.HyperLinkEdit1.Properties.AutoHeight = False
        Me.HyperLinkEdit1.Size = New System.Drawing.Size(318, 23)
        Me.HyperLinkEdit1.TabIndex = 1765
        '
        'LabelControl50
        '
        Me.LabelControl50.AccessibleName = "NOCAMBIAR"
        Me.LabelControl50.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl50.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl50.Appearance.Options.UseFont = True
        Me.LabelControl50.Appearance.Options.UseForeColor = True
        Me.LabelControl50.Location = New System.Drawing.Point(38, 712)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(324, 15)
        Me.LabelControl50.TabIndex = 1764
        Me.LabelControl50.Text = "NOTA: Sólo se admiten Facturas de Alquiler con Coeficiente 1"
        '
        'TileNavPane1
        '
        Me.TileNavPane1.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.TileNavPane1.Buttons.Add(Me.btnFacElec)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory2"
        '
        '
        '
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(707, 27)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(249, 108)
        Me.TileNavPane1.TabIndex = 1757
        '
        'btnFacElec
        '
        Me.btnFacElec.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.btnFacElec.Caption = "  "
        Me.btnFacElec.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFacElec.ImageOptions.Image = CType(resources.GetObject("btnFacElec.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFacElec.Name = "btnFacElec"
        Me.btnFacElec.Padding = New System.Windows.Forms.Padding(30, -1, 30, -1)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.Appearance.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem1.Appearance.Options.UseImage = True
        ToolTipItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Factura Electrónica"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Crea la Factura Electrónica" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "del documento actual."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnFacElec.SuperTip = SuperToolTip1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(47, 28)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Número"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(142, 28)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(59, 15)
        Me.LabelControl2.TabIndex = 94
        Me.LabelControl2.Text = "Tipo de Rol"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(219, 28)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl4.TabIndex = 96
        Me.LabelControl4.Text = "Población"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(463, 28)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(49, 15)
        Me.LabelControl6.TabIndex = 97
        Me.LabelControl6.Text = "Provincia"
        '
        'txtIdR
        '
        Me.txtIdR.Enabled = False
        Me.txtIdR.Location = New System.Drawing.Point(0, 46)
        Me.txtIdR.Name = "txtIdR"
        Me.txtIdR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdR.Properties.Appearance.Options.UseFont = True
        Me.txtIdR.Properties.AutoHeight = False
        Me.txtIdR.Size = New System.Drawing.Size(36, 23)
        Me.txtIdR.TabIndex = 98
        '
        'txtRolR
        '
        Me.txtRolR.EditValue = ""
        Me.txtRolR.Enabled = False
        Me.txtRolR.Location = New System.Drawing.Point(142, 46)
        Me.txtRolR.Name = "txtRolR"
        Me.txtRolR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRolR.Properties.Appearance.Options.UseFont = True
        Me.txtRolR.Properties.AutoHeight = False
        Me.txtRolR.Size = New System.Drawing.Size(66, 23)
        Me.txtRolR.TabIndex = 100
        '
        'txtPobR
        '
        Me.txtPobR.Enabled = False
        Me.txtPobR.Location = New System.Drawing.Point(219, 46)
        Me.txtPobR.Name = "txtPobR"
        Me.txtPobR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPobR.Properties.Appearance.Options.UseFont = True
        Me.txtPobR.Properties.AutoHeight = False
        Me.txtPobR.Size = New System.Drawing.Size(233, 23)
        Me.txtPobR.TabIndex = 102
        '
        'txtProvR
        '
        Me.txtProvR.Enabled = False
        Me.txtProvR.Location = New System.Drawing.Point(463, 46)
        Me.txtProvR.Name = "txtProvR"
        Me.txtProvR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvR.Properties.Appearance.Options.UseFont = True
        Me.txtProvR.Properties.AutoHeight = False
        Me.txtProvR.Size = New System.Drawing.Size(182, 23)
        Me.txtProvR.TabIndex = 103
        '
        'txtIdF
        '
        Me.txtIdF.Enabled = False
        Me.txtIdF.Location = New System.Drawing.Point(0, 72)
        Me.txtIdF.Name = "txtIdF"
        Me.txtIdF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdF.Properties.Appearance.Options.UseFont = True
        Me.txtIdF.Properties.AutoHeight = False
        Me.txtIdF.Size = New System.Drawing.Size(36, 23)
        Me.txtIdF.TabIndex = 104
        '
        'txtNumeroF
        '
        Me.txtNumeroF.Enabled = False
        Me.txtNumeroF.Location = New System.Drawing.Point(47, 72)
        Me.txtNumeroF.Name = "txtNumeroF"
        Me.txtNumeroF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroF.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroF.Properties.AutoHeight = False
        Me.txtNumeroF.Size = New System.Drawing.Size(84, 23)
        Me.txtNumeroF.TabIndex = 105
        '
        'txtRolF
        '
        Me.txtRolF.Enabled = False
        Me.txtRolF.Location = New System.Drawing.Point(142, 72)
        Me.txtRolF.Name = "txtRolF"
        Me.txtRolF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRolF.Properties.Appearance.Options.UseFont = True
        Me.txtRolF.Properties.AutoHeight = False
        Me.txtRolF.Size = New System.Drawing.Size(66, 23)
        Me.txtRolF.TabIndex = 106
        '
        'txtPobF
        '
        Me.txtPobF.Enabled = False
        Me.txtPobF.Location = New System.Drawing.Point(219, 72)
        Me.txtPobF.Name = "txtPobF"
        Me.txtPobF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPobF.Properties.Appearance.Options.UseFont = True
        Me.txtPobF.Properties.AutoHeight = False
        Me.txtPobF.Size = New System.Drawing.Size(233, 23)
        Me.txtPobF.TabIndex = 108
        '
        'txtProvF
        '
        Me.txtProvF.Enabled = False
        Me.txtProvF.Location = New System.Drawing.Point(463, 72)
        Me.txtProvF.Name = "txtProvF"
        Me.txtProvF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvF.Properties.Appearance.Options.UseFont = True
        Me.txtProvF.Properties.AutoHeight = False
        Me.txtProvF.Size = New System.Drawing.Size(182, 23)
        Me.txtProvF.TabIndex = 109
        '
        'txtProvP
        '
        Me.txtProvP.Enabled = False
        Me.txtProvP.Location = New System.Drawing.Point(463, 98)
        Me.txtProvP.Name = "txtProvP"
        Me.txtProvP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvP.Properties.Appearance.Options.UseFont = True
        Me.txtProvP.Properties.AutoHeight = False
        Me.txtProvP.Size = New System.Drawing.Size(182, 23)
        Me.txtProvP.TabIndex = 115
        '
        'txtIdP
        '
        Me.txtIdP.Enabled = False
        Me.txtIdP.Location = New System.Drawing.Point(0, 98)
        Me.txtIdP.Name = "txtIdP"
        Me.txtIdP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdP.Properties.Appearance.Options.UseFont = True
        Me.txtIdP.Properties.AutoHeight = False
        Me.txtIdP.Size = New System.Drawing.Size(36, 23)
        Me.txtIdP.TabIndex = 110
        '
        'txtPobP
        '
        Me.txtPobP.Enabled = False
        Me.txtPobP.Location = New System.Drawing.Point(219, 98)
        Me.txtPobP.Name = "txtPobP"
        Me.txtPobP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPobP.Properties.Appearance.Options.UseFont = True
        Me.txtPobP.Properties.AutoHeight = False
        Me.txtPobP.Size = New System.Drawing.Size(233, 23)
        Me.txtPobP.TabIndex = 114
        '
        'txtNumeroP
        '
        Me.txtNumeroP.Enabled = False
        Me.txtNumeroP.Location = New System.Drawing.Point(47, 98)
        Me.txtNumeroP.Name = "txtNumeroP"
        Me.txtNumeroP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroP.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroP.Properties.AutoHeight = False
        Me.txtNumeroP.Size = New System.Drawing.Size(84, 23)
        Me.txtNumeroP.TabIndex = 111
        '
        'txtRolP
        '
        Me.txtRolP.Enabled = False
        Me.txtRolP.Location = New System.Drawing.Point(142, 98)
        Me.txtRolP.Name = "txtRolP"
        Me.txtRolP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRolP.Properties.Appearance.Options.UseFont = True
        Me.txtRolP.Properties.AutoHeight = False
        Me.txtRolP.Size = New System.Drawing.Size(66, 23)
        Me.txtRolP.TabIndex = 112
        '
        'txtModalidad
        '
        Me.txtModalidad.EditValue = "I"
        Me.txtModalidad.Location = New System.Drawing.Point(125, 19)
        Me.txtModalidad.Name = "txtModalidad"
        Me.txtModalidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModalidad.Properties.Appearance.Options.UseFont = True
        Me.txtModalidad.Properties.AutoHeight = False
        Me.txtModalidad.Size = New System.Drawing.Size(60, 23)
        Me.txtModalidad.TabIndex = 184
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.Location = New System.Drawing.Point(9, 23)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(112, 15)
        Me.LabelControl41.TabIndex = 178
        Me.LabelControl41.Text = "Modalidad Individual"
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.Location = New System.Drawing.Point(8, 46)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(78, 15)
        Me.LabelControl40.TabIndex = 179
        Me.LabelControl40.Text = "Tipo de Emisor"
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.Location = New System.Drawing.Point(781, 23)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(109, 15)
        Me.LabelControl39.TabIndex = 180
        Me.LabelControl39.Text = "Identificador del lote"
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.Location = New System.Drawing.Point(198, 23)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(84, 15)
        Me.LabelControl38.TabIndex = 181
        Me.LabelControl38.Text = "Tipo de persona"
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl37.Appearance.Options.UseFont = True
        Me.LabelControl37.Location = New System.Drawing.Point(198, 46)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(98, 15)
        Me.LabelControl37.TabIndex = 182
        Me.LabelControl37.Text = "Tipo de Residencia"
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.Location = New System.Drawing.Point(386, 23)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(81, 15)
        Me.LabelControl36.TabIndex = 183
        Me.LabelControl36.Text = "Tipo de Factura"
        '
        'txtTipoEmisor
        '
        Me.txtTipoEmisor.EditValue = "RE"
        Me.txtTipoEmisor.Location = New System.Drawing.Point(125, 42)
        Me.txtTipoEmisor.Name = "txtTipoEmisor"
        Me.txtTipoEmisor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoEmisor.Properties.Appearance.Options.UseFont = True
        Me.txtTipoEmisor.Properties.AutoHeight = False
        Me.txtTipoEmisor.Size = New System.Drawing.Size(60, 23)
        Me.txtTipoEmisor.TabIndex = 185
        '
        'txtIdentiLote
        '
        Me.txtIdentiLote.Location = New System.Drawing.Point(781, 41)
        Me.txtIdentiLote.Name = "txtIdentiLote"
        Me.txtIdentiLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdentiLote.Properties.Appearance.Options.UseFont = True
        Me.txtIdentiLote.Properties.AutoHeight = False
        Me.txtIdentiLote.Size = New System.Drawing.Size(146, 23)
        Me.txtIdentiLote.TabIndex = 186
        '
        'txtTipoPersona
        '
        Me.txtTipoPersona.EditValue = "J"
        Me.txtTipoPersona.Location = New System.Drawing.Point(307, 19)
        Me.txtTipoPersona.Name = "txtTipoPersona"
        Me.txtTipoPersona.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoPersona.Properties.Appearance.Options.UseFont = True
        Me.txtTipoPersona.Properties.AutoHeight = False
        Me.txtTipoPersona.Size = New System.Drawing.Size(60, 23)
        Me.txtTipoPersona.TabIndex = 187
        '
        'txtTipoResidencia
        '
        Me.txtTipoResidencia.EditValue = "R"
        Me.txtTipoResidencia.Location = New System.Drawing.Point(307, 42)
        Me.txtTipoResidencia.Name = "txtTipoResidencia"
        Me.txtTipoResidencia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoResidencia.Properties.Appearance.Options.UseFont = True
        Me.txtTipoResidencia.Properties.AutoHeight = False
        Me.txtTipoResidencia.Size = New System.Drawing.Size(60, 23)
        Me.txtTipoResidencia.TabIndex = 188
        '
        'txtTipoFactura
        '
        Me.txtTipoFactura.EditValue = "FC"
        Me.txtTipoFactura.Location = New System.Drawing.Point(495, 19)
        Me.txtTipoFactura.Name = "txtTipoFactura"
        Me.txtTipoFactura.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoFactura.Properties.Appearance.Options.UseFont = True
        Me.txtTipoFactura.Properties.AutoHeight = False
        Me.txtTipoFactura.Size = New System.Drawing.Size(60, 23)
        Me.txtTipoFactura.TabIndex = 189
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl42.Appearance.Options.UseFont = True
        Me.LabelControl42.Location = New System.Drawing.Point(386, 46)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(86, 15)
        Me.LabelControl42.TabIndex = 190
        Me.LabelControl42.Text = "Clase de Factura"
        '
        'txtClaseFactura
        '
        Me.txtClaseFactura.EditValue = "OO"
        Me.txtClaseFactura.Location = New System.Drawing.Point(495, 42)
        Me.txtClaseFactura.Name = "txtClaseFactura"
        Me.txtClaseFactura.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClaseFactura.Properties.Appearance.Options.UseFont = True
        Me.txtClaseFactura.Properties.AutoHeight = False
        Me.txtClaseFactura.Size = New System.Drawing.Size(60, 23)
        Me.txtClaseFactura.TabIndex = 191
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Location = New System.Drawing.Point(70, 123)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl24.TabIndex = 179
        Me.LabelControl24.Text = "Población"
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.Location = New System.Drawing.Point(9, 123)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(24, 15)
        Me.LabelControl31.TabIndex = 178
        Me.LabelControl31.Text = "C.P. "
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(9, 323)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(46, 15)
        Me.LabelControl18.TabIndex = 159
        Me.LabelControl18.Text = "Teléfono"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(106, 323)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(18, 15)
        Me.LabelControl19.TabIndex = 160
        Me.LabelControl19.Text = "Fax"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(206, 323)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(30, 15)
        Me.LabelControl20.TabIndex = 161
        Me.LabelControl20.Text = "Móvil"
        '
        'txtNombreEmpresa
        '
        Me.txtNombreEmpresa.Location = New System.Drawing.Point(6, 44)
        Me.txtNombreEmpresa.Name = "txtNombreEmpresa"
        Me.txtNombreEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtNombreEmpresa.Properties.AutoHeight = False
        Me.txtNombreEmpresa.Size = New System.Drawing.Size(308, 23)
        Me.txtNombreEmpresa.TabIndex = 146
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Location = New System.Drawing.Point(9, 373)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl27.TabIndex = 138
        Me.LabelControl27.Text = "C.I.F. / N.I.F."
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Location = New System.Drawing.Point(9, 23)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl26.TabIndex = 139
        Me.LabelControl26.Text = "Nombre"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Location = New System.Drawing.Point(9, 73)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(51, 15)
        Me.LabelControl25.TabIndex = 140
        Me.LabelControl25.Text = "Domicilio"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Location = New System.Drawing.Point(9, 173)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(49, 15)
        Me.LabelControl23.TabIndex = 142
        Me.LabelControl23.Text = "Provincia"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(9, 273)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(98, 15)
        Me.LabelControl21.TabIndex = 144
        Me.LabelControl21.Text = "Correo Electronico"
        '
        'txtCifEmpresa
        '
        Me.txtCifEmpresa.Location = New System.Drawing.Point(6, 394)
        Me.txtCifEmpresa.Name = "txtCifEmpresa"
        Me.txtCifEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCifEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtCifEmpresa.Properties.AutoHeight = False
        Me.txtCifEmpresa.Size = New System.Drawing.Size(203, 23)
        Me.txtCifEmpresa.TabIndex = 145
        '
        'txtDireccionEmpresa
        '
        Me.txtDireccionEmpresa.Location = New System.Drawing.Point(6, 94)
        Me.txtDireccionEmpresa.Name = "txtDireccionEmpresa"
        Me.txtDireccionEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDireccionEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtDireccionEmpresa.Properties.AutoHeight = False
        Me.txtDireccionEmpresa.Size = New System.Drawing.Size(308, 23)
        Me.txtDireccionEmpresa.TabIndex = 147
        '
        'txtCodPosEmpresa
        '
        Me.txtCodPosEmpresa.Location = New System.Drawing.Point(6, 144)
        Me.txtCodPosEmpresa.Name = "txtCodPosEmpresa"
        Me.txtCodPosEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPosEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtCodPosEmpresa.Properties.AutoHeight = False
        Me.txtCodPosEmpresa.Size = New System.Drawing.Size(54, 23)
        Me.txtCodPosEmpresa.TabIndex = 148
        '
        'txtPoblacionEmpresa
        '
        Me.txtPoblacionEmpresa.Location = New System.Drawing.Point(64, 144)
        Me.txtPoblacionEmpresa.Name = "txtPoblacionEmpresa"
        Me.txtPoblacionEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacionEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacionEmpresa.Properties.AutoHeight = False
        Me.txtPoblacionEmpresa.Size = New System.Drawing.Size(249, 23)
        Me.txtPoblacionEmpresa.TabIndex = 149
        '
        'txtProvinciaEmpresa
        '
        Me.txtProvinciaEmpresa.Location = New System.Drawing.Point(6, 194)
        Me.txtProvinciaEmpresa.Name = "txtProvinciaEmpresa"
        Me.txtProvinciaEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvinciaEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtProvinciaEmpresa.Properties.AutoHeight = False
        Me.txtProvinciaEmpresa.Size = New System.Drawing.Size(308, 23)
        Me.txtProvinciaEmpresa.TabIndex = 150
        '
        'txtWWW
        '
        Me.txtWWW.Location = New System.Drawing.Point(6, 244)
        Me.txtWWW.Name = "txtWWW"
        Me.txtWWW.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWWW.Properties.Appearance.Options.UseFont = True
        Me.txtWWW.Properties.AutoHeight = False
        Me.txtWWW.Size = New System.Drawing.Size(308, 23)
        Me.txtWWW.TabIndex = 151
        '
        'txtEmailEmpresa
        '
        Me.txtEmailEmpresa.Location = New System.Drawing.Point(6, 294)
        Me.txtEmailEmpresa.Name = "txtEmailEmpresa"
        Me.txtEmailEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtEmailEmpresa.Properties.AutoHeight = False
        Me.txtEmailEmpresa.Size = New System.Drawing.Size(308, 23)
        Me.txtEmailEmpresa.TabIndex = 152
        '
        'txtTel2Empresa
        '
        Me.txtTel2Empresa.Location = New System.Drawing.Point(206, 344)
        Me.txtTel2Empresa.Name = "txtTel2Empresa"
        Me.txtTel2Empresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel2Empresa.Properties.Appearance.Options.UseFont = True
        Me.txtTel2Empresa.Properties.AutoHeight = False
        Me.txtTel2Empresa.Size = New System.Drawing.Size(94, 23)
        Me.txtTel2Empresa.TabIndex = 156
        '
        'txtTel1Empresa
        '
        Me.txtTel1Empresa.Location = New System.Drawing.Point(6, 344)
        Me.txtTel1Empresa.Name = "txtTel1Empresa"
        Me.txtTel1Empresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel1Empresa.Properties.Appearance.Options.UseFont = True
        Me.txtTel1Empresa.Properties.AutoHeight = False
        Me.txtTel1Empresa.Size = New System.Drawing.Size(94, 23)
        Me.txtTel1Empresa.TabIndex = 157
        '
        'txtFaxEmpresa
        '
        Me.txtFaxEmpresa.Location = New System.Drawing.Point(106, 344)
        Me.txtFaxEmpresa.Name = "txtFaxEmpresa"
        Me.txtFaxEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFaxEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtFaxEmpresa.Properties.AutoHeight = False
        Me.txtFaxEmpresa.Size = New System.Drawing.Size(94, 23)
        Me.txtFaxEmpresa.TabIndex = 158
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(9, 223)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(24, 15)
        Me.LabelControl22.TabIndex = 143
        Me.LabelControl22.Text = "Web"
        '
        'slueIdBanco
        '
        Me.slueIdBanco.EditValue = ""
        Me.slueIdBanco.Location = New System.Drawing.Point(6, 44)
        Me.slueIdBanco.Name = "slueIdBanco"
        Me.slueIdBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueIdBanco.Properties.Appearance.Options.UseFont = True
        Me.slueIdBanco.Properties.AutoHeight = False
        Me.slueIdBanco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueIdBanco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueIdBanco.Properties.NullText = ""
        Me.slueIdBanco.Properties.PopupView = Me.slueViewIdBanco
        Me.slueIdBanco.Size = New System.Drawing.Size(213, 23)
        Me.slueIdBanco.TabIndex = 1665
        Me.slueIdBanco.Tag = "numCdCtaBancaria"
        Me.slueIdBanco.ToolTipTitle = "Código Banco"
        '
        'slueViewIdBanco
        '
        Me.slueViewIdBanco.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewIdBanco.Name = "slueViewIdBanco"
        Me.slueViewIdBanco.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewIdBanco.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewIdBanco.OptionsView.ShowGroupPanel = False
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(61, 123)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl17.TabIndex = 177
        Me.LabelControl17.Text = "Población"
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.Location = New System.Drawing.Point(9, 123)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(24, 15)
        Me.LabelControl43.TabIndex = 176
        Me.LabelControl43.Text = "C.P. "
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.Location = New System.Drawing.Point(9, 23)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl33.TabIndex = 159
        Me.LabelControl33.Text = "Nombre"
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.Location = New System.Drawing.Point(9, 73)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(51, 15)
        Me.LabelControl32.TabIndex = 160
        Me.LabelControl32.Text = "Domicilio"
        '
        'txtDomicilioB
        '
        Me.txtDomicilioB.Location = New System.Drawing.Point(6, 94)
        Me.txtDomicilioB.Name = "txtDomicilioB"
        Me.txtDomicilioB.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomicilioB.Properties.Appearance.Options.UseFont = True
        Me.txtDomicilioB.Properties.AutoHeight = False
        Me.txtDomicilioB.Size = New System.Drawing.Size(308, 23)
        Me.txtDomicilioB.TabIndex = 166
        '
        'txtPoblacionB
        '
        Me.txtPoblacionB.Location = New System.Drawing.Point(66, 144)
        Me.txtPoblacionB.Name = "txtPoblacionB"
        Me.txtPoblacionB.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacionB.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacionB.Properties.AutoHeight = False
        Me.txtPoblacionB.Size = New System.Drawing.Size(247, 23)
        Me.txtPoblacionB.TabIndex = 168
        '
        'txtCodPosB
        '
        Me.txtCodPosB.Location = New System.Drawing.Point(6, 144)
        Me.txtCodPosB.Name = "txtCodPosB"
        Me.txtCodPosB.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPosB.Properties.Appearance.Options.UseFont = True
        Me.txtCodPosB.Properties.AutoHeight = False
        Me.txtCodPosB.Size = New System.Drawing.Size(54, 23)
        Me.txtCodPosB.TabIndex = 167
        '
        'txtProvinciaB
        '
        Me.txtProvinciaB.Location = New System.Drawing.Point(6, 194)
        Me.txtProvinciaB.Name = "txtProvinciaB"
        Me.txtProvinciaB.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvinciaB.Properties.Appearance.Options.UseFont = True
        Me.txtProvinciaB.Properties.AutoHeight = False
        Me.txtProvinciaB.Size = New System.Drawing.Size(308, 23)
        Me.txtProvinciaB.TabIndex = 169
        '
        'txtPaisB
        '
        Me.txtPaisB.Location = New System.Drawing.Point(6, 244)
        Me.txtPaisB.Name = "txtPaisB"
        Me.txtPaisB.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaisB.Properties.Appearance.Options.UseFont = True
        Me.txtPaisB.Properties.AutoHeight = False
        Me.txtPaisB.Size = New System.Drawing.Size(308, 23)
        Me.txtPaisB.TabIndex = 170
        '
        'txtEmailB
        '
        Me.txtEmailB.Location = New System.Drawing.Point(6, 344)
        Me.txtEmailB.Name = "txtEmailB"
        Me.txtEmailB.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailB.Properties.Appearance.Options.UseFont = True
        Me.txtEmailB.Properties.AutoHeight = False
        Me.txtEmailB.Size = New System.Drawing.Size(308, 23)
        Me.txtEmailB.TabIndex = 171
        '
        'txtIban
        '
        Me.txtIban.Location = New System.Drawing.Point(6, 294)
        Me.txtIban.Name = "txtIban"
        Me.txtIban.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIban.Properties.Appearance.Options.UseFont = True
        Me.txtIban.Properties.AutoHeight = False
        Me.txtIban.Size = New System.Drawing.Size(308, 23)
        Me.txtIban.TabIndex = 175
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl35.Appearance.Options.UseFont = True
        Me.LabelControl35.Location = New System.Drawing.Point(9, 273)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(27, 15)
        Me.LabelControl35.TabIndex = 174
        Me.LabelControl35.Text = "IBAN"
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Location = New System.Drawing.Point(9, 323)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(98, 15)
        Me.LabelControl28.TabIndex = 164
        Me.LabelControl28.Text = "Correo Electronico"
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Location = New System.Drawing.Point(9, 223)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(21, 15)
        Me.LabelControl29.TabIndex = 163
        Me.LabelControl29.Text = "País"
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.Location = New System.Drawing.Point(9, 173)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(49, 15)
        Me.LabelControl30.TabIndex = 162
        Me.LabelControl30.Text = "Provincia"
        '
        'txtSucursal
        '
        Me.txtSucursal.Location = New System.Drawing.Point(270, 44)
        Me.txtSucursal.Name = "txtSucursal"
        Me.txtSucursal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSucursal.Properties.Appearance.Options.UseFont = True
        Me.txtSucursal.Properties.AutoHeight = False
        Me.txtSucursal.Size = New System.Drawing.Size(43, 23)
        Me.txtSucursal.TabIndex = 177
        '
        'txtEntidad
        '
        Me.txtEntidad.Location = New System.Drawing.Point(225, 44)
        Me.txtEntidad.Name = "txtEntidad"
        Me.txtEntidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntidad.Properties.Appearance.Options.UseFont = True
        Me.txtEntidad.Properties.AutoHeight = False
        Me.txtEntidad.Size = New System.Drawing.Size(43, 23)
        Me.txtEntidad.TabIndex = 176
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(61, 123)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl5.TabIndex = 137
        Me.LabelControl5.Text = "Población"
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(6, 44)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Size = New System.Drawing.Size(308, 23)
        Me.txtNombre.TabIndex = 124
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(9, 373)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl7.TabIndex = 116
        Me.LabelControl7.Text = "C.I.F. / N.I.F."
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(9, 23)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl8.TabIndex = 117
        Me.LabelControl8.Text = "Nombre"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(9, 73)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(51, 15)
        Me.LabelControl9.TabIndex = 118
        Me.LabelControl9.Text = "Domicilio"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(9, 123)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(24, 15)
        Me.LabelControl10.TabIndex = 119
        Me.LabelControl10.Text = "C.P. "
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(9, 173)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(49, 15)
        Me.LabelControl11.TabIndex = 120
        Me.LabelControl11.Text = "Provincia"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(9, 223)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(21, 15)
        Me.LabelControl12.TabIndex = 121
        Me.LabelControl12.Text = "País"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(9, 273)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(98, 15)
        Me.LabelControl13.TabIndex = 122
        Me.LabelControl13.Text = "Correo Electronico"
        '
        'txtCif
        '
        Me.txtCif.Location = New System.Drawing.Point(6, 394)
        Me.txtCif.Name = "txtCif"
        Me.txtCif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCif.Properties.Appearance.Options.UseFont = True
        Me.txtCif.Properties.AutoHeight = False
        Me.txtCif.Size = New System.Drawing.Size(203, 23)
        Me.txtCif.TabIndex = 123
        '
        'txtDomicilio
        '
        Me.txtDomicilio.Location = New System.Drawing.Point(6, 94)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtDomicilio.Properties.AutoHeight = False
        Me.txtDomicilio.Size = New System.Drawing.Size(308, 23)
        Me.txtDomicilio.TabIndex = 125
        '
        'txtCodPos
        '
        Me.txtCodPos.Location = New System.Drawing.Point(6, 144)
        Me.txtCodPos.Name = "txtCodPos"
        Me.txtCodPos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPos.Properties.Appearance.Options.UseFont = True
        Me.txtCodPos.Properties.AutoHeight = False
        Me.txtCodPos.Size = New System.Drawing.Size(54, 23)
        Me.txtCodPos.TabIndex = 126
        '
        'txtPoblacion
        '
        Me.txtPoblacion.Location = New System.Drawing.Point(66, 144)
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacion.Properties.AutoHeight = False
        Me.txtPoblacion.Size = New System.Drawing.Size(248, 23)
        Me.txtPoblacion.TabIndex = 127
        '
        'txtProvincia
        '
        Me.txtProvincia.Location = New System.Drawing.Point(6, 194)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Properties.Appearance.Options.UseFont = True
        Me.txtProvincia.Properties.AutoHeight = False
        Me.txtProvincia.Size = New System.Drawing.Size(308, 23)
        Me.txtProvincia.TabIndex = 128
        '
        'txtPais
        '
        Me.txtPais.Location = New System.Drawing.Point(6, 244)
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.Properties.Appearance.Options.UseFont = True
        Me.txtPais.Properties.AutoHeight = False
        Me.txtPais.Size = New System.Drawing.Size(308, 23)
        Me.txtPais.TabIndex = 129
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(6, 294)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Size = New System.Drawing.Size(308, 23)
        Me.txtEmail.TabIndex = 130
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(9, 323)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(46, 15)
        Me.LabelControl14.TabIndex = 131
        Me.LabelControl14.Text = "Teléfono"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(111, 323)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(18, 15)
        Me.LabelControl15.TabIndex = 132
        Me.LabelControl15.Text = "Fax"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(211, 323)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(30, 15)
        Me.LabelControl16.TabIndex = 133
        Me.LabelControl16.Text = "Móvil"
        '
        'txtMovil
        '
        Me.txtMovil.Location = New System.Drawing.Point(211, 344)
        Me.txtMovil.Name = "txtMovil"
        Me.txtMovil.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMovil.Properties.Appearance.Options.UseFont = True
        Me.txtMovil.Properties.AutoHeight = False
        Me.txtMovil.Size = New System.Drawing.Size(94, 23)
        Me.txtMovil.TabIndex = 134
        '
        'txtTel
        '
        Me.txtTel.EditValue = ""
        Me.txtTel.Location = New System.Drawing.Point(6, 344)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Properties.Appearance.Options.UseFont = True
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Size = New System.Drawing.Size(94, 23)
        Me.txtTel.TabIndex = 135
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(111, 344)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Properties.Appearance.Options.UseFont = True
        Me.txtFax.Properties.AutoHeight = False
        Me.txtFax.Size = New System.Drawing.Size(94, 23)
        Me.txtFax.TabIndex = 136
        '
        'txtDirP
        '
        Me.txtDirP.Location = New System.Drawing.Point(510, 141)
        Me.txtDirP.Name = "txtDirP"
        Me.txtDirP.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDirP.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDirP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtDirP.Size = New System.Drawing.Size(163, 22)
        Me.txtDirP.TabIndex = 1756
        '
        'txtCPP
        '
        Me.txtCPP.Location = New System.Drawing.Point(536, 134)
        Me.txtCPP.Name = "txtCPP"
        Me.txtCPP.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCPP.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCPP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtCPP.Size = New System.Drawing.Size(46, 22)
        Me.txtCPP.TabIndex = 1755
        '
        'txtCPR
        '
        Me.txtCPR.Location = New System.Drawing.Point(536, 88)
        Me.txtCPR.Name = "txtCPR"
        Me.txtCPR.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCPR.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCPR.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtCPR.Size = New System.Drawing.Size(46, 22)
        Me.txtCPR.TabIndex = 1751
        '
        'txtDirR
        '
        Me.txtDirR.Location = New System.Drawing.Point(510, 95)
        Me.txtDirR.Name = "txtDirR"
        Me.txtDirR.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDirR.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDirR.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtDirR.Size = New System.Drawing.Size(163, 22)
        Me.txtDirR.TabIndex = 1752
        '
        'txtDirF
        '
        Me.txtDirF.Location = New System.Drawing.Point(510, 118)
        Me.txtDirF.Name = "txtDirF"
        Me.txtDirF.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDirF.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDirF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtDirF.Size = New System.Drawing.Size(163, 22)
        Me.txtDirF.TabIndex = 1754
        '
        'txtCPF
        '
        Me.txtCPF.Location = New System.Drawing.Point(536, 111)
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCPF.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCPF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtCPF.Size = New System.Drawing.Size(46, 22)
        Me.txtCPF.TabIndex = 1753
        '
        'chkAnota
        '
        Me.chkAnota.EditValue = True
        Me.chkAnota.EnterMoveNextControl = True
        Me.chkAnota.Location = New System.Drawing.Point(723, 143)
        Me.chkAnota.Name = "chkAnota"
        Me.chkAnota.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAnota.Properties.Appearance.Options.UseFont = True
        Me.chkAnota.Properties.AutoHeight = False
        Me.chkAnota.Properties.Caption = "Incluír Detalles con Anotaciones"
        Me.chkAnota.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAnota.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkAnota.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkAnota.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkAnota.Size = New System.Drawing.Size(243, 23)
        Me.chkAnota.TabIndex = 1763
        Me.chkAnota.Tag = ""
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl52)
        Me.PanelControl2.Controls.Add(Me.LabelControl24)
        Me.PanelControl2.Controls.Add(Me.LabelControl45)
        Me.PanelControl2.Controls.Add(Me.LabelControl31)
        Me.PanelControl2.Controls.Add(Me.LabelControl26)
        Me.PanelControl2.Controls.Add(Me.LabelControl18)
        Me.PanelControl2.Controls.Add(Me.LabelControl22)
        Me.PanelControl2.Controls.Add(Me.LabelControl19)
        Me.PanelControl2.Controls.Add(Me.txtFaxEmpresa)
        Me.PanelControl2.Controls.Add(Me.LabelControl20)
        Me.PanelControl2.Controls.Add(Me.txtTel1Empresa)
        Me.PanelControl2.Controls.Add(Me.txtNombreEmpresa)
        Me.PanelControl2.Controls.Add(Me.txtTel2Empresa)
        Me.PanelControl2.Controls.Add(Me.LabelControl27)
        Me.PanelControl2.Controls.Add(Me.txtEmailEmpresa)
        Me.PanelControl2.Controls.Add(Me.txtWWW)
        Me.PanelControl2.Controls.Add(Me.LabelControl25)
        Me.PanelControl2.Controls.Add(Me.txtProvinciaEmpresa)
        Me.PanelControl2.Controls.Add(Me.LabelControl23)
        Me.PanelControl2.Controls.Add(Me.txtPoblacionEmpresa)
        Me.PanelControl2.Controls.Add(Me.LabelControl21)
        Me.PanelControl2.Controls.Add(Me.txtCodPosEmpresa)
        Me.PanelControl2.Controls.Add(Me.txtCifEmpresa)
        Me.PanelControl2.Controls.Add(Me.txtDireccionEmpresa)
        Me.PanelControl2.Location = New System.Drawing.Point(679, 264)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(319, 436)
        Me.PanelControl2.TabIndex = 1769
        '
        'LabelControl52
        '
        Me.LabelControl52.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl52.Appearance.Options.UseFont = True
        Me.LabelControl52.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl52.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl52.LineVisible = True
        Me.LabelControl52.Location = New System.Drawing.Point(2, 424)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(315, 10)
        Me.LabelControl52.TabIndex = 193
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl45.Appearance.Options.UseFont = True
        Me.LabelControl45.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl45.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(86, 15)
        Me.LabelControl45.TabIndex = 184
        Me.LabelControl45.Text = " Nuestros Datos:"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.LabelControl51)
        Me.PanelControl3.Controls.Add(Me.slueIdBanco)
        Me.PanelControl3.Controls.Add(Me.LabelControl46)
        Me.PanelControl3.Controls.Add(Me.LabelControl17)
        Me.PanelControl3.Controls.Add(Me.LabelControl33)
        Me.PanelControl3.Controls.Add(Me.LabelControl43)
        Me.PanelControl3.Controls.Add(Me.txtEntidad)
        Me.PanelControl3.Controls.Add(Me.txtSucursal)
        Me.PanelControl3.Controls.Add(Me.LabelControl32)
        Me.PanelControl3.Controls.Add(Me.LabelControl30)
        Me.PanelControl3.Controls.Add(Me.txtDomicilioB)
        Me.PanelControl3.Controls.Add(Me.LabelControl29)
        Me.PanelControl3.Controls.Add(Me.txtPoblacionB)
        Me.PanelControl3.Controls.Add(Me.LabelControl28)
        Me.PanelControl3.Controls.Add(Me.txtCodPosB)
        Me.PanelControl3.Controls.Add(Me.LabelControl35)
        Me.PanelControl3.Controls.Add(Me.txtProvinciaB)
        Me.PanelControl3.Controls.Add(Me.txtIban)
        Me.PanelControl3.Controls.Add(Me.txtPaisB)
        Me.PanelControl3.Controls.Add(Me.txtEmailB)
        Me.PanelControl3.Location = New System.Drawing.Point(354, 264)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(319, 436)
        Me.PanelControl3.TabIndex = 1770
        '
        'LabelControl51
        '
        Me.LabelControl51.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl51.Appearance.Options.UseFont = True
        Me.LabelControl51.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl51.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl51.LineVisible = True
        Me.LabelControl51.Location = New System.Drawing.Point(2, 424)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(315, 10)
        Me.LabelControl51.TabIndex = 1666
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl46.Appearance.Options.UseFont = True
        Me.LabelControl46.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl46.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl46.TabIndex = 184
        Me.LabelControl46.Text = " Banco:"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.LabelControl44)
        Me.PanelControl4.Controls.Add(Me.LabelControl5)
        Me.PanelControl4.Controls.Add(Me.LabelControl47)
        Me.PanelControl4.Controls.Add(Me.txtNombre)
        Me.PanelControl4.Controls.Add(Me.LabelControl8)
        Me.PanelControl4.Controls.Add(Me.LabelControl7)
        Me.PanelControl4.Controls.Add(Me.txtFax)
        Me.PanelControl4.Controls.Add(Me.txtTel)
        Me.PanelControl4.Controls.Add(Me.LabelControl9)
        Me.PanelControl4.Controls.Add(Me.txtMovil)
        Me.PanelControl4.Controls.Add(Me.LabelControl10)
        Me.PanelControl4.Controls.Add(Me.LabelControl16)
        Me.PanelControl4.Controls.Add(Me.LabelControl11)
        Me.PanelControl4.Controls.Add(Me.LabelControl15)
        Me.PanelControl4.Controls.Add(Me.LabelControl12)
        Me.PanelControl4.Controls.Add(Me.LabelControl14)
        Me.PanelControl4.Controls.Add(Me.LabelControl13)
        Me.PanelControl4.Controls.Add(Me.txtEmail)
        Me.PanelControl4.Controls.Add(Me.txtCif)
        Me.PanelControl4.Controls.Add(Me.txtPais)
        Me.PanelControl4.Controls.Add(Me.txtDomicilio)
        Me.PanelControl4.Controls.Add(Me.txtProvincia)
        Me.PanelControl4.Controls.Add(Me.txtCodPos)
        Me.PanelControl4.Controls.Add(Me.txtPoblacion)
        Me.PanelControl4.Location = New System.Drawing.Point(29, 264)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(319, 436)
        Me.PanelControl4.TabIndex = 1771
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl44.Appearance.Options.UseFont = True
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl44.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl44.LineVisible = True
        Me.LabelControl44.Location = New System.Drawing.Point(2, 424)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(315, 10)
        Me.LabelControl44.TabIndex = 193
        '
        'LabelControl47
        '
        Me.LabelControl47.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl47.Appearance.Options.UseFont = True
        Me.LabelControl47.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl47.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(129, 15)
        Me.LabelControl47.TabIndex = 184
        Me.LabelControl47.Text = " Domicilio Fiscal Cliente:"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.txtNumeroR)
        Me.PanelControl5.Controls.Add(Me.LabelControl34)
        Me.PanelControl5.Controls.Add(Me.LabelControl48)
        Me.PanelControl5.Controls.Add(Me.LabelControl1)
        Me.PanelControl5.Controls.Add(Me.LabelControl2)
        Me.PanelControl5.Controls.Add(Me.txtRolP)
        Me.PanelControl5.Controls.Add(Me.LabelControl4)
        Me.PanelControl5.Controls.Add(Me.txtNumeroP)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.txtPobP)
        Me.PanelControl5.Controls.Add(Me.txtIdR)
        Me.PanelControl5.Controls.Add(Me.txtIdP)
        Me.PanelControl5.Controls.Add(Me.txtRolR)
        Me.PanelControl5.Controls.Add(Me.txtProvP)
        Me.PanelControl5.Controls.Add(Me.txtPobR)
        Me.PanelControl5.Controls.Add(Me.txtProvF)
        Me.PanelControl5.Controls.Add(Me.txtProvR)
        Me.PanelControl5.Controls.Add(Me.txtPobF)
        Me.PanelControl5.Controls.Add(Me.txtIdF)
        Me.PanelControl5.Controls.Add(Me.txtRolF)
        Me.PanelControl5.Controls.Add(Me.txtNumeroF)
        Me.PanelControl5.Location = New System.Drawing.Point(29, 27)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(645, 139)
        Me.PanelControl5.TabIndex = 1773
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl34.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl34.LineVisible = True
        Me.LabelControl34.Location = New System.Drawing.Point(2, 127)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(641, 10)
        Me.LabelControl34.TabIndex = 193
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl48.Appearance.Options.UseFont = True
        Me.LabelControl48.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl48.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(133, 15)
        Me.LabelControl48.TabIndex = 184
        Me.LabelControl48.Text = " Centros Administrativos:"
        '
        'PanelControl6
        '
        Me.PanelControl6.AccessibleName = ""
        Me.PanelControl6.Controls.Add(Me.LabelControl3)
        Me.PanelControl6.Controls.Add(Me.txtModalidad)
        Me.PanelControl6.Controls.Add(Me.LabelControl49)
        Me.PanelControl6.Controls.Add(Me.LabelControl41)
        Me.PanelControl6.Controls.Add(Me.LabelControl40)
        Me.PanelControl6.Controls.Add(Me.txtClaseFactura)
        Me.PanelControl6.Controls.Add(Me.LabelControl39)
        Me.PanelControl6.Controls.Add(Me.LabelControl42)
        Me.PanelControl6.Controls.Add(Me.LabelControl38)
        Me.PanelControl6.Controls.Add(Me.txtTipoFactura)
        Me.PanelControl6.Controls.Add(Me.LabelControl37)
        Me.PanelControl6.Controls.Add(Me.txtTipoResidencia)
        Me.PanelControl6.Controls.Add(Me.LabelControl36)
        Me.PanelControl6.Controls.Add(Me.txtTipoPersona)
        Me.PanelControl6.Controls.Add(Me.txtTipoEmisor)
        Me.PanelControl6.Controls.Add(Me.txtIdentiLote)
        Me.PanelControl6.Location = New System.Drawing.Point(29, 172)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(968, 86)
        Me.PanelControl6.TabIndex = 1772
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(2, 74)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(964, 10)
        Me.LabelControl3.TabIndex = 192
        '
        'LabelControl49
        '
        Me.LabelControl49.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl49.Appearance.Options.UseFont = True
        Me.LabelControl49.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl49.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(124, 15)
        Me.LabelControl49.TabIndex = 184
        Me.LabelControl49.Text = " Configuración Factura:"
        '
        'txtNumeroR
        '
        Me.txtNumeroR.Enabled = False
        Me.txtNumeroR.Location = New System.Drawing.Point(47, 46)
        Me.txtNumeroR.Name = "txtNumeroR"
        Me.txtNumeroR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroR.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroR.Properties.AutoHeight = False
        Me.txtNumeroR.Size = New System.Drawing.Size(84, 23)
        Me.txtNumeroR.TabIndex = 194
        '
        'frmEF_Efactura
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 764)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.chkAnota)
        Me.Controls.Add(Me.PanelControl6)
        Me.Controls.Add(Me.txtCPF)
        Me.Controls.Add(Me.txtDirF)
        Me.Controls.Add(Me.txtDirR)
        Me.Controls.Add(Me.HyperLinkEdit1)
        Me.Controls.Add(Me.txtCPR)
        Me.Controls.Add(Me.LabelControl50)
        Me.Controls.Add(Me.txtCPP)
        Me.Controls.Add(Me.TileNavPane1)
        Me.Controls.Add(Me.txtDirP)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmEF_Efactura.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEF_Efactura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Factura Electrónica"
        CType(Me.HyperLinkEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRolR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPobR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRolF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPobF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPobP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRolP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtModalidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoEmisor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentiLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoPersona.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoResidencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoFactura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClaseFactura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCifEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDireccionEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPosEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacionEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvinciaEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel2Empresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel1Empresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFaxEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomicilioB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacionB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPosB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvinciaB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaisB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSucursal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEntidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMovil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDirP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCPP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCPR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDirR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDirF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCPF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.txtNumeroR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
