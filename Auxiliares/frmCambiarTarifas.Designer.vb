<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCambiarTarifas
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCambiarTarifas))
        Me.lblT1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblT0 = New DevExpress.XtraEditors.LabelControl()
        Me.lblT4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblT2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblT3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPorPvP = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.RadioGroup0 = New DevExpress.XtraEditors.RadioGroup()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
        Me.txtPorTar1 = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.RadioGroup2 = New DevExpress.XtraEditors.RadioGroup()
        Me.txtPorTar2 = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.RadioGroup3 = New DevExpress.XtraEditors.RadioGroup()
        Me.txtPorTar3 = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.RadioGroup4 = New DevExpress.XtraEditors.RadioGroup()
        Me.txtPorTar4 = New DevExpress.XtraEditors.TextEdit()
        Me.cmdAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.RadioGroup5 = New DevExpress.XtraEditors.RadioGroup()
        Me.txtPorcentaje = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cboTarifaBase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cboTarifaAfectada = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmdCalcular = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl62 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.slueSubFamilias = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSubFamilias = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFamilias = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFamilias = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueProveedor = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewProveedor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkFiltros = New DevExpress.XtraEditors.CheckEdit()
        Me.chkRedondear = New DevExpress.XtraEditors.CheckEdit()
        Me.txtImporteMinimo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtPorPvP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.RadioGroup0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorTar1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.RadioGroup2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorTar2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.RadioGroup3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorTar3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.RadioGroup4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorTar4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.RadioGroup5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorcentaje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTarifaBase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTarifaAfectada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl.SuspendLayout()
        CType(Me.slueSubFamilias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSubFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFamilias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFiltros.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRedondear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteMinimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblT1
        '
        Me.lblT1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblT1.Appearance.Options.UseFont = True
        Me.lblT1.Appearance.Options.UseTextOptions = True
        Me.lblT1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblT1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblT1.Location = New System.Drawing.Point(34, 250)
        Me.lblT1.Name = "lblT1"
        Me.lblT1.Size = New System.Drawing.Size(139, 13)
        Me.lblT1.TabIndex = 1830
        Me.lblT1.Text = "Tarifa 1  "
        '
        'lblT0
        '
        Me.lblT0.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblT0.Appearance.Options.UseFont = True
        Me.lblT0.Appearance.Options.UseTextOptions = True
        Me.lblT0.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblT0.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblT0.Location = New System.Drawing.Point(34, 218)
        Me.lblT0.Name = "lblT0"
        Me.lblT0.Size = New System.Drawing.Size(139, 13)
        Me.lblT0.TabIndex = 1834
        Me.lblT0.Text = "Tarifa 0  "
        '
        'lblT4
        '
        Me.lblT4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblT4.Appearance.Options.UseFont = True
        Me.lblT4.Appearance.Options.UseTextOptions = True
        Me.lblT4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblT4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblT4.Location = New System.Drawing.Point(34, 346)
        Me.lblT4.Name = "lblT4"
        Me.lblT4.Size = New System.Drawing.Size(139, 13)
        Me.lblT4.TabIndex = 1833
        Me.lblT4.Text = "Tarifa 4  "
        '
        'lblT2
        '
        Me.lblT2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblT2.Appearance.Options.UseFont = True
        Me.lblT2.Appearance.Options.UseTextOptions = True
        Me.lblT2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblT2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblT2.Location = New System.Drawing.Point(34, 282)
        Me.lblT2.Name = "lblT2"
        Me.lblT2.Size = New System.Drawing.Size(139, 13)
        Me.lblT2.TabIndex = 1831
        Me.lblT2.Text = "Tarifa 2  "
        '
        'lblT3
        '
        Me.lblT3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblT3.Appearance.Options.UseFont = True
        Me.lblT3.Appearance.Options.UseTextOptions = True
        Me.lblT3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblT3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblT3.Location = New System.Drawing.Point(34, 314)
        Me.lblT3.Name = "lblT3"
        Me.lblT3.Size = New System.Drawing.Size(139, 13)
        Me.lblT3.TabIndex = 1832
        Me.lblT3.Text = "Tarifa 3  "
        '
        'txtPorPvP
        '
        Me.txtPorPvP.EditValue = ""
        Me.txtPorPvP.EnterMoveNextControl = True
        Me.txtPorPvP.Location = New System.Drawing.Point(192, 213)
        Me.txtPorPvP.Name = "txtPorPvP"
        Me.txtPorPvP.Properties.AccessibleName = "Porcentaje"
        Me.txtPorPvP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorPvP.Properties.Appearance.Options.UseFont = True
        Me.txtPorPvP.Properties.AutoHeight = False
        Me.txtPorPvP.Properties.NullText = "0"
        Me.txtPorPvP.Size = New System.Drawing.Size(56, 23)
        Me.txtPorPvP.TabIndex = 1835
        Me.txtPorPvP.Tag = "numDtoTarifaCoste"
        Me.txtPorPvP.ToolTipTitle = "% Descuento"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(205, 192)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(10, 15)
        Me.LabelControl1.TabIndex = 1836
        Me.LabelControl1.Text = "%"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.RadioGroup0)
        Me.PanelControl1.Location = New System.Drawing.Point(254, 210)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(73, 26)
        Me.PanelControl1.TabIndex = 2302
        '
        'RadioGroup0
        '
        Me.RadioGroup0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioGroup0.Location = New System.Drawing.Point(0, 0)
        Me.RadioGroup0.Name = "RadioGroup0"
        Me.RadioGroup0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroup0.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "+"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "-")})
        Me.RadioGroup0.Size = New System.Drawing.Size(73, 26)
        Me.RadioGroup0.TabIndex = 1704
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.RadioGroup1)
        Me.PanelControl2.Location = New System.Drawing.Point(254, 242)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(73, 26)
        Me.PanelControl2.TabIndex = 2304
        '
        'RadioGroup1
        '
        Me.RadioGroup1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioGroup1.Location = New System.Drawing.Point(0, 0)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "+"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "-")})
        Me.RadioGroup1.Size = New System.Drawing.Size(73, 26)
        Me.RadioGroup1.TabIndex = 1704
        '
        'txtPorTar1
        '
        Me.txtPorTar1.EditValue = ""
        Me.txtPorTar1.EnterMoveNextControl = True
        Me.txtPorTar1.Location = New System.Drawing.Point(192, 245)
        Me.txtPorTar1.Name = "txtPorTar1"
        Me.txtPorTar1.Properties.AccessibleName = "Porcentaje"
        Me.txtPorTar1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorTar1.Properties.Appearance.Options.UseFont = True
        Me.txtPorTar1.Properties.AutoHeight = False
        Me.txtPorTar1.Properties.NullText = "0"
        Me.txtPorTar1.Size = New System.Drawing.Size(56, 23)
        Me.txtPorTar1.TabIndex = 2303
        Me.txtPorTar1.Tag = "numDtoTarifaCoste"
        Me.txtPorTar1.ToolTipTitle = "% Descuento"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.RadioGroup2)
        Me.PanelControl3.Location = New System.Drawing.Point(254, 274)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(73, 26)
        Me.PanelControl3.TabIndex = 2306
        '
        'RadioGroup2
        '
        Me.RadioGroup2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioGroup2.Location = New System.Drawing.Point(0, 0)
        Me.RadioGroup2.Name = "RadioGroup2"
        Me.RadioGroup2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroup2.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "+"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "-")})
        Me.RadioGroup2.Size = New System.Drawing.Size(73, 26)
        Me.RadioGroup2.TabIndex = 1704
        '
        'txtPorTar2
        '
        Me.txtPorTar2.EditValue = ""
        Me.txtPorTar2.EnterMoveNextControl = True
        Me.txtPorTar2.Location = New System.Drawing.Point(192, 277)
        Me.txtPorTar2.Name = "txtPorTar2"
        Me.txtPorTar2.Properties.AccessibleName = "Porcentaje"
        Me.txtPorTar2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorTar2.Properties.Appearance.Options.UseFont = True
        Me.txtPorTar2.Properties.AutoHeight = False
        Me.txtPorTar2.Properties.NullText = "0"
        Me.txtPorTar2.Size = New System.Drawing.Size(56, 23)
        Me.txtPorTar2.TabIndex = 2305
        Me.txtPorTar2.Tag = "numDtoTarifaCoste"
        Me.txtPorTar2.ToolTipTitle = "% Descuento"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.RadioGroup3)
        Me.PanelControl4.Location = New System.Drawing.Point(254, 306)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(73, 26)
        Me.PanelControl4.TabIndex = 2308
        '
        'RadioGroup3
        '
        Me.RadioGroup3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioGroup3.Location = New System.Drawing.Point(0, 0)
        Me.RadioGroup3.Name = "RadioGroup3"
        Me.RadioGroup3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroup3.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "+"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "-")})
        Me.RadioGroup3.Size = New System.Drawing.Size(73, 26)
        Me.RadioGroup3.TabIndex = 1704
        '
        'txtPorTar3
        '
        Me.txtPorTar3.EditValue = ""
        Me.txtPorTar3.EnterMoveNextControl = True
        Me.txtPorTar3.Location = New System.Drawing.Point(192, 309)
        Me.txtPorTar3.Name = "txtPorTar3"
        Me.txtPorTar3.Properties.AccessibleName = "Porcentaje"
        Me.txtPorTar3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorTar3.Properties.Appearance.Options.UseFont = True
        Me.txtPorTar3.Properties.AutoHeight = False
        Me.txtPorTar3.Properties.NullText = "0"
        Me.txtPorTar3.Size = New System.Drawing.Size(56, 23)
        Me.txtPorTar3.TabIndex = 2307
        Me.txtPorTar3.Tag = "numDtoTarifaCoste"
        Me.txtPorTar3.ToolTipTitle = "% Descuento"
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.RadioGroup4)
        Me.PanelControl5.Location = New System.Drawing.Point(254, 338)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(73, 26)
        Me.PanelControl5.TabIndex = 2310
        '
        'RadioGroup4
        '
        Me.RadioGroup4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioGroup4.Location = New System.Drawing.Point(0, 0)
        Me.RadioGroup4.Name = "RadioGroup4"
        Me.RadioGroup4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroup4.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "+"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "-")})
        Me.RadioGroup4.Size = New System.Drawing.Size(73, 26)
        Me.RadioGroup4.TabIndex = 1704
        '
        'txtPorTar4
        '
        Me.txtPorTar4.EditValue = ""
        Me.txtPorTar4.EnterMoveNextControl = True
        Me.txtPorTar4.Location = New System.Drawing.Point(192, 341)
        Me.txtPorTar4.Name = "txtPorTar4"
        Me.txtPorTar4.Properties.AccessibleName = "Porcentaje"
        Me.txtPorTar4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorTar4.Properties.Appearance.Options.UseFont = True
        Me.txtPorTar4.Properties.AutoHeight = False
        Me.txtPorTar4.Properties.NullText = "0"
        Me.txtPorTar4.Size = New System.Drawing.Size(56, 23)
        Me.txtPorTar4.TabIndex = 2309
        Me.txtPorTar4.Tag = "numDtoTarifaCoste"
        Me.txtPorTar4.ToolTipTitle = "% Descuento"
        '
        'cmdAceptar
        '
        Me.cmdAceptar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptar.Appearance.Options.UseFont = True
        Me.cmdAceptar.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptar.Location = New System.Drawing.Point(254, 379)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAceptar.Size = New System.Drawing.Size(72, 23)
        Me.cmdAceptar.TabIndex = 2311
        Me.cmdAceptar.Text = "Aceptar"
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.RadioGroup5)
        Me.PanelControl6.Location = New System.Drawing.Point(341, 503)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(73, 26)
        Me.PanelControl6.TabIndex = 2314
        '
        'RadioGroup5
        '
        Me.RadioGroup5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioGroup5.Location = New System.Drawing.Point(0, 0)
        Me.RadioGroup5.Name = "RadioGroup5"
        Me.RadioGroup5.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroup5.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "+"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "-")})
        Me.RadioGroup5.Size = New System.Drawing.Size(73, 26)
        Me.RadioGroup5.TabIndex = 1704
        '
        'txtPorcentaje
        '
        Me.txtPorcentaje.EditValue = ""
        Me.txtPorcentaje.EnterMoveNextControl = True
        Me.txtPorcentaje.Location = New System.Drawing.Point(279, 506)
        Me.txtPorcentaje.Name = "txtPorcentaje"
        Me.txtPorcentaje.Properties.AccessibleName = "Porcentaje"
        Me.txtPorcentaje.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorcentaje.Properties.Appearance.Options.UseFont = True
        Me.txtPorcentaje.Properties.AutoHeight = False
        Me.txtPorcentaje.Properties.NullText = "0"
        Me.txtPorcentaje.Size = New System.Drawing.Size(56, 23)
        Me.txtPorcentaje.TabIndex = 2313
        Me.txtPorcentaje.Tag = "numDtoTarifaCoste"
        Me.txtPorcentaje.ToolTipTitle = "% Descuento"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(292, 485)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(10, 15)
        Me.LabelControl3.TabIndex = 2315
        Me.LabelControl3.Text = "%"
        '
        'cboTarifaBase
        '
        Me.cboTarifaBase.EnterMoveNextControl = True
        Me.cboTarifaBase.Location = New System.Drawing.Point(105, 506)
        Me.cboTarifaBase.Name = "cboTarifaBase"
        Me.cboTarifaBase.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTarifaBase.Properties.Appearance.Options.UseFont = True
        Me.cboTarifaBase.Properties.AutoHeight = False
        Me.cboTarifaBase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTarifaBase.Size = New System.Drawing.Size(81, 23)
        Me.cboTarifaBase.TabIndex = 2316
        Me.cboTarifaBase.Tag = "strUdesMedida"
        Me.cboTarifaBase.ToolTipTitle = "Unidades de medida"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(105, 485)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(56, 15)
        Me.LabelControl2.TabIndex = 2317
        Me.LabelControl2.Text = "Tarifa Base"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(192, 485)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(79, 15)
        Me.LabelControl4.TabIndex = 2319
        Me.LabelControl4.Text = "Tarifa Afectada"
        '
        'cboTarifaAfectada
        '
        Me.cboTarifaAfectada.EnterMoveNextControl = True
        Me.cboTarifaAfectada.Location = New System.Drawing.Point(192, 506)
        Me.cboTarifaAfectada.Name = "cboTarifaAfectada"
        Me.cboTarifaAfectada.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTarifaAfectada.Properties.Appearance.Options.UseFont = True
        Me.cboTarifaAfectada.Properties.AutoHeight = False
        Me.cboTarifaAfectada.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTarifaAfectada.Size = New System.Drawing.Size(81, 23)
        Me.cboTarifaAfectada.TabIndex = 2318
        Me.cboTarifaAfectada.Tag = "strUdesMedida"
        Me.cboTarifaAfectada.ToolTipTitle = "Unidades de medida"
        '
        'cmdCalcular
        '
        Me.cmdCalcular.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalcular.Appearance.Options.UseFont = True
        Me.cmdCalcular.ImageOptions.SvgImage = CType(resources.GetObject("cmdCalcular.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCalcular.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCalcular.Location = New System.Drawing.Point(420, 506)
        Me.cmdCalcular.Name = "cmdCalcular"
        Me.cmdCalcular.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCalcular.Size = New System.Drawing.Size(72, 23)
        Me.cmdCalcular.TabIndex = 2320
        Me.cmdCalcular.Text = "Aceptar"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(82, 163)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(139, 21)
        Me.LabelControl5.TabIndex = 2321
        Me.LabelControl5.Text = "CAMBIAR TARIFAS"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Location = New System.Drawing.Point(82, 439)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(308, 21)
        Me.LabelControl6.TabIndex = 2322
        Me.LabelControl6.Text = "CALCULAR UNA TARIFA EN BASE A OTRA"
        '
        'PanelControl
        '
        Me.PanelControl.Controls.Add(Me.LabelControl62)
        Me.PanelControl.Controls.Add(Me.LabelControl45)
        Me.PanelControl.Controls.Add(Me.LabelControl38)
        Me.PanelControl.Controls.Add(Me.slueSubFamilias)
        Me.PanelControl.Controls.Add(Me.slueFamilias)
        Me.PanelControl.Controls.Add(Me.slueProveedor)
        Me.PanelControl.Enabled = False
        Me.PanelControl.Location = New System.Drawing.Point(21, 41)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(393, 87)
        Me.PanelControl.TabIndex = 2323
        '
        'LabelControl62
        '
        Me.LabelControl62.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl62.Appearance.Options.UseFont = True
        Me.LabelControl62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl62.Location = New System.Drawing.Point(11, 61)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(54, 15)
        Me.LabelControl62.TabIndex = 1741
        Me.LabelControl62.Text = "Proveedor"
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl45.Appearance.Options.UseFont = True
        Me.LabelControl45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl45.Location = New System.Drawing.Point(7, 35)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(58, 15)
        Me.LabelControl45.TabIndex = 1740
        Me.LabelControl45.Text = "SubFamilia"
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl38.Location = New System.Drawing.Point(7, 9)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl38.TabIndex = 1739
        Me.LabelControl38.Text = "Familia"
        '
        'slueSubFamilias
        '
        Me.slueSubFamilias.EditValue = ""
        Me.slueSubFamilias.EnterMoveNextControl = True
        Me.slueSubFamilias.Location = New System.Drawing.Point(84, 31)
        Me.slueSubFamilias.Name = "slueSubFamilias"
        Me.slueSubFamilias.Properties.AccessibleName = "TEXTO"
        Me.slueSubFamilias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSubFamilias.Properties.Appearance.Options.UseFont = True
        Me.slueSubFamilias.Properties.AutoHeight = False
        Me.slueSubFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSubFamilias.Properties.NullText = ""
        Me.slueSubFamilias.Properties.PopupView = Me.slueViewSubFamilias
        Me.slueSubFamilias.Size = New System.Drawing.Size(302, 23)
        Me.slueSubFamilias.TabIndex = 1737
        Me.slueSubFamilias.Tag = "strCodSubFamilia"
        Me.slueSubFamilias.ToolTipTitle = "Código Sub Familia"
        '
        'slueViewSubFamilias
        '
        Me.slueViewSubFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSubFamilias.Name = "slueViewSubFamilias"
        Me.slueViewSubFamilias.OptionsFind.FindDelay = 100
        Me.slueViewSubFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSubFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSubFamilias.OptionsView.ShowGroupPanel = False
        '
        'slueFamilias
        '
        Me.slueFamilias.EditValue = ""
        Me.slueFamilias.EnterMoveNextControl = True
        Me.slueFamilias.Location = New System.Drawing.Point(84, 5)
        Me.slueFamilias.Name = "slueFamilias"
        Me.slueFamilias.Properties.AccessibleName = "TEXTO"
        Me.slueFamilias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFamilias.Properties.Appearance.Options.UseFont = True
        Me.slueFamilias.Properties.AutoHeight = False
        Me.slueFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFamilias.Properties.NullText = ""
        Me.slueFamilias.Properties.PopupView = Me.slueViewFamilias
        Me.slueFamilias.Size = New System.Drawing.Size(302, 23)
        Me.slueFamilias.TabIndex = 1736
        Me.slueFamilias.Tag = "strCodFamilia"
        Me.slueFamilias.ToolTipTitle = "Código Familia"
        '
        'slueViewFamilias
        '
        Me.slueViewFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFamilias.Name = "slueViewFamilias"
        Me.slueViewFamilias.OptionsFind.FindDelay = 100
        Me.slueViewFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFamilias.OptionsView.ShowGroupPanel = False
        '
        'slueProveedor
        '
        Me.slueProveedor.EditValue = ""
        Me.slueProveedor.EnterMoveNextControl = True
        Me.slueProveedor.Location = New System.Drawing.Point(84, 57)
        Me.slueProveedor.Name = "slueProveedor"
        Me.slueProveedor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueProveedor.Properties.Appearance.Options.UseFont = True
        Me.slueProveedor.Properties.AutoHeight = False
        Me.slueProveedor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueProveedor.Properties.NullText = ""
        Me.slueProveedor.Properties.PopupView = Me.slueViewProveedor
        Me.slueProveedor.Size = New System.Drawing.Size(302, 23)
        Me.slueProveedor.TabIndex = 1738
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
        'chkFiltros
        '
        Me.chkFiltros.EnterMoveNextControl = True
        Me.chkFiltros.Location = New System.Drawing.Point(28, 12)
        Me.chkFiltros.Name = "chkFiltros"
        Me.chkFiltros.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFiltros.Properties.Appearance.Options.UseFont = True
        Me.chkFiltros.Properties.Appearance.Options.UseTextOptions = True
        Me.chkFiltros.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkFiltros.Properties.AutoHeight = False
        Me.chkFiltros.Properties.Caption = "Utilizar Filtros"
        Me.chkFiltros.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle3
        Me.chkFiltros.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkFiltros.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkFiltros.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkFiltros.Size = New System.Drawing.Size(116, 23)
        Me.chkFiltros.TabIndex = 2324
        Me.chkFiltros.Tag = ""
        Me.chkFiltros.ToolTipTitle = "Activar Ofertas de Compras"
        '
        'chkRedondear
        '
        Me.chkRedondear.EnterMoveNextControl = True
        Me.chkRedondear.Location = New System.Drawing.Point(28, 134)
        Me.chkRedondear.Name = "chkRedondear"
        Me.chkRedondear.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRedondear.Properties.Appearance.Options.UseFont = True
        Me.chkRedondear.Properties.Appearance.Options.UseTextOptions = True
        Me.chkRedondear.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkRedondear.Properties.AutoHeight = False
        Me.chkRedondear.Properties.Caption = "Redondear Precios"
        Me.chkRedondear.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle3
        Me.chkRedondear.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkRedondear.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkRedondear.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkRedondear.Size = New System.Drawing.Size(151, 23)
        Me.chkRedondear.TabIndex = 2325
        Me.chkRedondear.Tag = ""
        Me.chkRedondear.ToolTipTitle = "Activar Ofertas de Compras"
        '
        'txtImporteMinimo
        '
        Me.txtImporteMinimo.EditValue = ""
        Me.txtImporteMinimo.EnterMoveNextControl = True
        Me.txtImporteMinimo.Location = New System.Drawing.Point(304, 135)
        Me.txtImporteMinimo.Name = "txtImporteMinimo"
        Me.txtImporteMinimo.Properties.AccessibleName = "Precio"
        Me.txtImporteMinimo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteMinimo.Properties.Appearance.Options.UseFont = True
        Me.txtImporteMinimo.Properties.AutoHeight = False
        Me.txtImporteMinimo.Properties.NullText = "0"
        Me.txtImporteMinimo.Size = New System.Drawing.Size(56, 23)
        Me.txtImporteMinimo.TabIndex = 2326
        Me.txtImporteMinimo.Tag = "numDtoTarifaCoste"
        Me.txtImporteMinimo.ToolTipTitle = "% Descuento"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Location = New System.Drawing.Point(192, 138)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(106, 15)
        Me.LabelControl7.TabIndex = 2327
        Me.LabelControl7.Text = "A partir del Importe:"
        '
        'frmCambiarTarifas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(557, 600)
        Me.Controls.Add(Me.txtImporteMinimo)
        Me.Controls.Add(Me.chkRedondear)
        Me.Controls.Add(Me.chkFiltros)
        Me.Controls.Add(Me.PanelControl)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.cmdCalcular)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.cboTarifaAfectada)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.cboTarifaBase)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.PanelControl6)
        Me.Controls.Add(Me.txtPorcentaje)
        Me.Controls.Add(Me.cmdAceptar)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.txtPorTar4)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.txtPorTar3)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.txtPorTar2)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.txtPorTar1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtPorPvP)
        Me.Controls.Add(Me.lblT1)
        Me.Controls.Add(Me.lblT0)
        Me.Controls.Add(Me.lblT4)
        Me.Controls.Add(Me.lblT2)
        Me.Controls.Add(Me.lblT3)
        Me.Controls.Add(Me.LabelControl7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmCambiarTarifas.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCambiarTarifas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cambiar Tarifas"
        CType(Me.txtPorPvP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.RadioGroup0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorTar1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.RadioGroup2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorTar2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.RadioGroup3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorTar3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.RadioGroup4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorTar4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.RadioGroup5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorcentaje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTarifaBase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTarifaAfectada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl.ResumeLayout(False)
        Me.PanelControl.PerformLayout()
        CType(Me.slueSubFamilias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSubFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFamilias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFiltros.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRedondear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteMinimo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblT1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblT0 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblT4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblT2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblT3 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtPorPvP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RadioGroup0 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Private WithEvents txtPorTar1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RadioGroup2 As DevExpress.XtraEditors.RadioGroup
    Private WithEvents txtPorTar2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RadioGroup3 As DevExpress.XtraEditors.RadioGroup
    Private WithEvents txtPorTar3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RadioGroup4 As DevExpress.XtraEditors.RadioGroup
    Private WithEvents txtPorTar4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RadioGroup5 As DevExpress.XtraEditors.RadioGroup
    Private WithEvents txtPorcentaje As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboTarifaBase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboTarifaAfectada As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmdCalcular As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl62 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueSubFamilias As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSubFamilias As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueFamilias As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewFamilias As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueProveedor As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewProveedor As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkFiltros As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRedondear As DevExpress.XtraEditors.CheckEdit
    Private WithEvents txtImporteMinimo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
End Class
