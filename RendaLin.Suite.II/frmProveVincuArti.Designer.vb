<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmProveVincuArti
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProveVincuArti))
        Me.lblFirm = New DevExpress.XtraEditors.LabelControl()
        Me.dtFContratoFirmado = New DevExpress.XtraEditors.DateEdit()
        Me.lblEstadoContrato = New DevExpress.XtraEditors.LabelControl()
        Me.cboEstadoContrato = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.memGenerales = New DevExpress.XtraEditors.MemoEdit()
        Me.memEspeciales = New DevExpress.XtraEditors.MemoEdit()
        Me.memAdicionales = New DevExpress.XtraEditors.MemoEdit()
        Me.memExtraordiarias = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl62 = New DevExpress.XtraEditors.LabelControl()
        Me.slueProveedor = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewProveedor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCoste = New DevExpress.XtraEditors.TextEdit()
        Me.cmdSeleccionar = New DevExpress.XtraEditors.SimpleButton()
        Me.slueContratos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueContratosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.dtFContratoFirmado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFContratoFirmado.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEstadoContrato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memGenerales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memEspeciales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memAdicionales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memExtraordiarias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCoste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueContratos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueContratosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblFirm
        '
        Me.lblFirm.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblFirm.Appearance.Options.UseFont = True
        Me.lblFirm.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblFirm.Location = New System.Drawing.Point(122, 92)
        Me.lblFirm.Name = "lblFirm"
        Me.lblFirm.Size = New System.Drawing.Size(56, 15)
        Me.lblFirm.TabIndex = 1843
        Me.lblFirm.Text = "F. Firmado"
        '
        'dtFContratoFirmado
        '
        Me.dtFContratoFirmado.EditValue = ""
        Me.dtFContratoFirmado.EnterMoveNextControl = True
        Me.dtFContratoFirmado.Location = New System.Drawing.Point(116, 108)
        Me.dtFContratoFirmado.Name = "dtFContratoFirmado"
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
        Me.dtFContratoFirmado.Properties.UseReadOnlyAppearance = False
        Me.dtFContratoFirmado.Size = New System.Drawing.Size(82, 23)
        Me.dtFContratoFirmado.TabIndex = 1842
        Me.dtFContratoFirmado.Tag = "FContratoFirmado"
        Me.dtFContratoFirmado.ToolTipTitle = "Fecha Contrato Firmado"
        '
        'lblEstadoContrato
        '
        Me.lblEstadoContrato.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblEstadoContrato.Appearance.Options.UseFont = True
        Me.lblEstadoContrato.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblEstadoContrato.Location = New System.Drawing.Point(49, 100)
        Me.lblEstadoContrato.Name = "lblEstadoContrato"
        Me.lblEstadoContrato.Size = New System.Drawing.Size(58, 9)
        Me.lblEstadoContrato.TabIndex = 1841
        '
        'cboEstadoContrato
        '
        Me.cboEstadoContrato.EditValue = ""
        Me.cboEstadoContrato.Location = New System.Drawing.Point(5, 95)
        Me.cboEstadoContrato.Name = "cboEstadoContrato"
        Me.cboEstadoContrato.Properties.AdvancedModeOptions.Label = "Estado"
        Me.cboEstadoContrato.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboEstadoContrato.Properties.Appearance.Options.UseFont = True
        Me.cboEstadoContrato.Properties.AutoHeight = False
        Me.cboEstadoContrato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstadoContrato.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEstadoContrato.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboEstadoContrato.Properties.UseReadOnlyAppearance = False
        Me.cboEstadoContrato.Size = New System.Drawing.Size(105, 36)
        Me.cboEstadoContrato.TabIndex = 1840
        Me.cboEstadoContrato.Tag = "strEstadoContrato"
        Me.cboEstadoContrato.ToolTipTitle = "Estado del Contrato"
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl43.Location = New System.Drawing.Point(20, 90)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(186, 17)
        Me.LabelControl43.TabIndex = 1837
        Me.LabelControl43.Text = "CONTRATO PERSONALIZADO:"
        '
        'memGenerales
        '
        Me.memGenerales.EditValue = ""
        Me.memGenerales.Location = New System.Drawing.Point(1, 243)
        Me.memGenerales.Name = "memGenerales"
        Me.memGenerales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memGenerales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memGenerales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS GENERALES:"
        Me.memGenerales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memGenerales.Properties.Appearance.Options.UseFont = True
        Me.memGenerales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memGenerales.Size = New System.Drawing.Size(814, 300)
        Me.memGenerales.TabIndex = 1834
        Me.memGenerales.Tag = "memGenerales"
        '
        'memEspeciales
        '
        Me.memEspeciales.EditValue = ""
        Me.memEspeciales.Location = New System.Drawing.Point(1, 81)
        Me.memEspeciales.Name = "memEspeciales"
        Me.memEspeciales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memEspeciales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memEspeciales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS ESPECIALES:"
        Me.memEspeciales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memEspeciales.Properties.Appearance.Options.UseFont = True
        Me.memEspeciales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memEspeciales.Size = New System.Drawing.Size(814, 81)
        Me.memEspeciales.TabIndex = 1835
        Me.memEspeciales.Tag = "memEspeciales"
        '
        'memAdicionales
        '
        Me.memAdicionales.EditValue = ""
        Me.memAdicionales.Location = New System.Drawing.Point(0, 162)
        Me.memAdicionales.Name = "memAdicionales"
        Me.memAdicionales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memAdicionales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memAdicionales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS ADICIONALES:"
        Me.memAdicionales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memAdicionales.Properties.Appearance.Options.UseFont = True
        Me.memAdicionales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memAdicionales.Size = New System.Drawing.Size(814, 81)
        Me.memAdicionales.TabIndex = 1838
        Me.memAdicionales.Tag = "memAdicionales"
        '
        'memExtraordiarias
        '
        Me.memExtraordiarias.EditValue = ""
        Me.memExtraordiarias.Location = New System.Drawing.Point(1, 0)
        Me.memExtraordiarias.Name = "memExtraordiarias"
        Me.memExtraordiarias.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memExtraordiarias.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memExtraordiarias.Properties.AdvancedModeOptions.Label = "CONDICIONES EXTRAORDINARIAS:"
        Me.memExtraordiarias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memExtraordiarias.Properties.Appearance.Options.UseFont = True
        Me.memExtraordiarias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memExtraordiarias.Size = New System.Drawing.Size(814, 81)
        Me.memExtraordiarias.TabIndex = 1836
        Me.memExtraordiarias.Tag = "memExtraordiarias"
        '
        'LabelControl62
        '
        Me.LabelControl62.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl62.Appearance.Options.UseFont = True
        Me.LabelControl62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl62.Location = New System.Drawing.Point(20, 29)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(54, 15)
        Me.LabelControl62.TabIndex = 1847
        Me.LabelControl62.Text = "Proveedor"
        '
        'slueProveedor
        '
        Me.slueProveedor.EditValue = ""
        Me.slueProveedor.EnterMoveNextControl = True
        Me.slueProveedor.Location = New System.Drawing.Point(20, 47)
        Me.slueProveedor.Name = "slueProveedor"
        Me.slueProveedor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueProveedor.Properties.Appearance.Options.UseFont = True
        Me.slueProveedor.Properties.AutoHeight = False
        Me.slueProveedor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueProveedor.Properties.NullText = ""
        Me.slueProveedor.Properties.PopupView = Me.slueViewProveedor
        Me.slueProveedor.Size = New System.Drawing.Size(357, 23)
        Me.slueProveedor.TabIndex = 1846
        Me.slueProveedor.Tag = "numCdProveedor"
        Me.slueProveedor.ToolTipTitle = "Código Proveedor"
        '
        'slueViewProveedor
        '
        Me.slueViewProveedor.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewProveedor.Name = "slueViewProveedor"
        Me.slueViewProveedor.OptionsFind.FindDelay = 100
        Me.slueViewProveedor.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewProveedor.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewProveedor.OptionsView.ShowGroupPanel = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(0, 684)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(834, 20)
        Me.LabelControl4.TabIndex = 1850
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(834, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(20, 704)
        Me.LabelControl6.TabIndex = 1849
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 684)
        Me.LabelControl5.TabIndex = 1848
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.Appearance.Options.UseTextOptions = True
        Me.LabelControl40.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl40.Location = New System.Drawing.Point(399, 29)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(66, 15)
        Me.LabelControl40.TabIndex = 1852
        Me.LabelControl40.Text = "Precio Coste"
        '
        'txtCoste
        '
        Me.txtCoste.EditValue = ""
        Me.txtCoste.EnterMoveNextControl = True
        Me.txtCoste.Location = New System.Drawing.Point(383, 47)
        Me.txtCoste.Name = "txtCoste"
        Me.txtCoste.Properties.AccessibleName = "Precio"
        Me.txtCoste.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoste.Properties.Appearance.Options.UseFont = True
        Me.txtCoste.Properties.AutoHeight = False
        Me.txtCoste.Properties.NullText = "0"
        Me.txtCoste.Size = New System.Drawing.Size(82, 23)
        Me.txtCoste.TabIndex = 1851
        Me.txtCoste.Tag = "numTarifaCoste"
        Me.txtCoste.ToolTipTitle = "Precio Tarifa"
        '
        'cmdSeleccionar
        '
        Me.cmdSeleccionar.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSeleccionar.Appearance.Options.UseFont = True
        Me.cmdSeleccionar.ImageOptions.SvgImage = CType(resources.GetObject("cmdSeleccionar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSeleccionar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSeleccionar.Location = New System.Drawing.Point(5, 5)
        Me.cmdSeleccionar.Name = "cmdSeleccionar"
        Me.cmdSeleccionar.Size = New System.Drawing.Size(247, 65)
        Me.cmdSeleccionar.TabIndex = 2249
        Me.cmdSeleccionar.Text = "Crear Presupuesto / Contrato"
        '
        'slueContratos
        '
        Me.slueContratos.EditValue = ""
        Me.slueContratos.Location = New System.Drawing.Point(20, 108)
        Me.slueContratos.Name = "slueContratos"
        Me.slueContratos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueContratos.Properties.Appearance.Options.UseFont = True
        Me.slueContratos.Properties.AutoHeight = False
        Me.slueContratos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueContratos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueContratos.Properties.NullText = ""
        Me.slueContratos.Properties.PopupView = Me.slueContratosView
        Me.slueContratos.Size = New System.Drawing.Size(516, 23)
        Me.slueContratos.TabIndex = 2250
        Me.slueContratos.Tag = ""
        '
        'slueContratosView
        '
        Me.slueContratosView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueContratosView.Name = "slueContratosView"
        Me.slueContratosView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueContratosView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueContratosView.OptionsView.ShowGroupPanel = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.cmdSeleccionar)
        Me.PanelControl1.Controls.Add(Me.lblFirm)
        Me.PanelControl1.Controls.Add(Me.dtFContratoFirmado)
        Me.PanelControl1.Controls.Add(Me.lblEstadoContrato)
        Me.PanelControl1.Controls.Add(Me.cboEstadoContrato)
        Me.PanelControl1.Location = New System.Drawing.Point(557, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(257, 134)
        Me.PanelControl1.TabIndex = 2251
        Me.PanelControl1.Visible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.memExtraordiarias)
        Me.PanelControl2.Controls.Add(Me.memAdicionales)
        Me.PanelControl2.Controls.Add(Me.memEspeciales)
        Me.PanelControl2.Controls.Add(Me.memGenerales)
        Me.PanelControl2.Location = New System.Drawing.Point(20, 137)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(814, 545)
        Me.PanelControl2.TabIndex = 2252
        Me.PanelControl2.Visible = False
        '
        'frmProveVincuArti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(854, 704)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.slueContratos)
        Me.Controls.Add(Me.LabelControl40)
        Me.Controls.Add(Me.txtCoste)
        Me.Controls.Add(Me.LabelControl62)
        Me.Controls.Add(Me.slueProveedor)
        Me.Controls.Add(Me.LabelControl43)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl6)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmProveVincuArti.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProveVincuArti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Proveedores Vinculados"
        CType(Me.dtFContratoFirmado.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFContratoFirmado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstadoContrato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memGenerales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memEspeciales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memAdicionales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memExtraordiarias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCoste.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueContratos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueContratosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents lblFirm As DevExpress.XtraEditors.LabelControl
    Public WithEvents dtFContratoFirmado As DevExpress.XtraEditors.DateEdit
    Public WithEvents lblEstadoContrato As DevExpress.XtraEditors.LabelControl
    Public WithEvents cboEstadoContrato As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Public WithEvents memGenerales As DevExpress.XtraEditors.MemoEdit
    Public WithEvents memEspeciales As DevExpress.XtraEditors.MemoEdit
    Public WithEvents memAdicionales As DevExpress.XtraEditors.MemoEdit
    Public WithEvents memExtraordiarias As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl62 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueProveedor As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewProveedor As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtCoste As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdSeleccionar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueContratos As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueContratosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
End Class
