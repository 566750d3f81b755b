<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEvaluacionCliAltas
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEvaluacionCliAltas))
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.lblCalSer = New DevExpress.XtraEditors.LabelControl()
        Me.rcCalSer = New DevExpress.XtraEditors.RatingControl()
        Me.rcCalAcaIns = New DevExpress.XtraEditors.RatingControl()
        Me.lblCalAcaIns = New DevExpress.XtraEditors.LabelControl()
        Me.rcCalMatEmp = New DevExpress.XtraEditors.RatingControl()
        Me.lblCalMatEmp = New DevExpress.XtraEditors.LabelControl()
        Me.rcAteCom = New DevExpress.XtraEditors.RatingControl()
        Me.lblAteCom = New DevExpress.XtraEditors.LabelControl()
        Me.rcAteTec = New DevExpress.XtraEditors.RatingControl()
        Me.lblAteTec = New DevExpress.XtraEditors.LabelControl()
        Me.rcResRec = New DevExpress.XtraEditors.RatingControl()
        Me.lblResRec = New DevExpress.XtraEditors.LabelControl()
        Me.meObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.btnCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.seAño = New DevExpress.XtraEditors.SpinEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl73 = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfoDoc2 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlaEnt = New DevExpress.XtraEditors.LabelControl()
        Me.rcPlaEnt = New DevExpress.XtraEditors.RatingControl()
        Me.PanelControl11 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCumCon = New DevExpress.XtraEditors.LabelControl()
        Me.rcCumCon = New DevExpress.XtraEditors.RatingControl()
        Me.PanelControl12 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.lblProPer = New DevExpress.XtraEditors.LabelControl()
        Me.rcProPer = New DevExpress.XtraEditors.RatingControl()
        Me.PanelControl13 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRelCalPre = New DevExpress.XtraEditors.LabelControl()
        Me.rcRelCalPre = New DevExpress.XtraEditors.RatingControl()
        Me.PanelControl14 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.lblGraRec = New DevExpress.XtraEditors.LabelControl()
        Me.rcGraRec = New DevExpress.XtraEditors.RatingControl()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rcCalSer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rcCalAcaIns.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rcCalMatEmp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rcAteCom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rcAteTec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rcResRec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.meObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl9.SuspendLayout()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.rcPlaEnt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl11.SuspendLayout()
        CType(Me.rcCumCon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl12.SuspendLayout()
        CType(Me.rcProPer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl13.SuspendLayout()
        CType(Me.rcRelCalPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl14.SuspendLayout()
        CType(Me.rcGraRec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = 0
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(554, 4)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCodigo.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCodigo.Properties.Appearance.Options.UseBackColor = True
        Me.txtCodigo.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.Mask.EditMask = "d"
        Me.txtCodigo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCodigo.Size = New System.Drawing.Size(69, 22)
        Me.txtCodigo.TabIndex = 1306
        Me.txtCodigo.Tag = "numCdProveedor"
        Me.txtCodigo.ToolTipTitle = "Código"
        Me.txtCodigo.Visible = False
        '
        'LabelControl44
        '
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl44.Location = New System.Drawing.Point(108, 19)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl44.TabIndex = 1309
        Me.LabelControl44.Text = "Nombre"
        '
        'txtNombre
        '
        Me.txtNombre.EditValue = ""
        Me.txtNombre.Enabled = False
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(108, 36)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Size = New System.Drawing.Size(433, 23)
        Me.txtNombre.TabIndex = 1307
        Me.txtNombre.Tag = "strNombre"
        Me.txtNombre.ToolTipTitle = "Cliente"
        '
        'lblCalSer
        '
        Me.lblCalSer.Appearance.Options.UseTextOptions = True
        Me.lblCalSer.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCalSer.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCalSer.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblCalSer.Location = New System.Drawing.Point(66, 17)
        Me.lblCalSer.Name = "lblCalSer"
        Me.lblCalSer.Size = New System.Drawing.Size(81, 13)
        Me.lblCalSer.TabIndex = 1311
        Me.lblCalSer.Text = "Calidad Servicio"
        '
        'rcCalSer
        '
        Me.rcCalSer.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcCalSer.Location = New System.Drawing.Point(271, 15)
        Me.rcCalSer.Name = "rcCalSer"
        Me.rcCalSer.Properties.ItemCount = 4
        Me.rcCalSer.Rating = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcCalSer.Size = New System.Drawing.Size(90, 20)
        Me.rcCalSer.TabIndex = 1444
        Me.rcCalSer.Tag = ""
        Me.rcCalSer.Text = "RatingControl1"
        '
        'rcCalAcaIns
        '
        Me.rcCalAcaIns.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcCalAcaIns.Location = New System.Drawing.Point(271, 15)
        Me.rcCalAcaIns.Name = "rcCalAcaIns"
        Me.rcCalAcaIns.Properties.ItemCount = 4
        Me.rcCalAcaIns.Rating = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcCalAcaIns.Size = New System.Drawing.Size(90, 20)
        Me.rcCalAcaIns.TabIndex = 1446
        Me.rcCalAcaIns.Tag = "numRanting"
        Me.rcCalAcaIns.Text = "RatingControl2"
        '
        'lblCalAcaIns
        '
        Me.lblCalAcaIns.Appearance.Options.UseTextOptions = True
        Me.lblCalAcaIns.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCalAcaIns.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCalAcaIns.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblCalAcaIns.Location = New System.Drawing.Point(66, 17)
        Me.lblCalAcaIns.Name = "lblCalAcaIns"
        Me.lblCalAcaIns.Size = New System.Drawing.Size(156, 13)
        Me.lblCalAcaIns.TabIndex = 1445
        Me.lblCalAcaIns.Text = "Calidad acabado instalaciones"
        '
        'rcCalMatEmp
        '
        Me.rcCalMatEmp.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcCalMatEmp.Location = New System.Drawing.Point(269, 15)
        Me.rcCalMatEmp.Name = "rcCalMatEmp"
        Me.rcCalMatEmp.Properties.ItemCount = 4
        Me.rcCalMatEmp.Rating = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcCalMatEmp.Size = New System.Drawing.Size(90, 20)
        Me.rcCalMatEmp.TabIndex = 1448
        Me.rcCalMatEmp.Tag = "numRanting"
        Me.rcCalMatEmp.Text = "RatingControl3"
        '
        'lblCalMatEmp
        '
        Me.lblCalMatEmp.Appearance.Options.UseTextOptions = True
        Me.lblCalMatEmp.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCalMatEmp.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCalMatEmp.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblCalMatEmp.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCalMatEmp.Location = New System.Drawing.Point(59, 10)
        Me.lblCalMatEmp.Name = "lblCalMatEmp"
        Me.lblCalMatEmp.Size = New System.Drawing.Size(147, 26)
        Me.lblCalMatEmp.TabIndex = 1447
        Me.lblCalMatEmp.Text = "Calidad materiales empleados"
        '
        'rcAteCom
        '
        Me.rcAteCom.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcAteCom.Location = New System.Drawing.Point(271, 15)
        Me.rcAteCom.Name = "rcAteCom"
        Me.rcAteCom.Properties.ItemCount = 4
        Me.rcAteCom.Rating = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcAteCom.Size = New System.Drawing.Size(90, 20)
        Me.rcAteCom.TabIndex = 1450
        Me.rcAteCom.Tag = "numRanting"
        Me.rcAteCom.Text = "RatingControl4"
        '
        'lblAteCom
        '
        Me.lblAteCom.Appearance.Options.UseTextOptions = True
        Me.lblAteCom.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAteCom.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblAteCom.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblAteCom.Location = New System.Drawing.Point(66, 17)
        Me.lblAteCom.Name = "lblAteCom"
        Me.lblAteCom.Size = New System.Drawing.Size(97, 13)
        Me.lblAteCom.TabIndex = 1449
        Me.lblAteCom.Text = "Atención comercial"
        '
        'rcAteTec
        '
        Me.rcAteTec.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcAteTec.Location = New System.Drawing.Point(269, 15)
        Me.rcAteTec.Name = "rcAteTec"
        Me.rcAteTec.Properties.ItemCount = 4
        Me.rcAteTec.Rating = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcAteTec.Size = New System.Drawing.Size(90, 20)
        Me.rcAteTec.TabIndex = 1452
        Me.rcAteTec.Tag = "numRanting"
        Me.rcAteTec.Text = "RatingControl5"
        '
        'lblAteTec
        '
        Me.lblAteTec.Appearance.Options.UseTextOptions = True
        Me.lblAteTec.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAteTec.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblAteTec.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblAteTec.Location = New System.Drawing.Point(66, 17)
        Me.lblAteTec.Name = "lblAteTec"
        Me.lblAteTec.Size = New System.Drawing.Size(91, 13)
        Me.lblAteTec.TabIndex = 1451
        Me.lblAteTec.Text = "Atención técnicos"
        '
        'rcResRec
        '
        Me.rcResRec.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcResRec.Location = New System.Drawing.Point(269, 15)
        Me.rcResRec.Name = "rcResRec"
        Me.rcResRec.Properties.ItemCount = 4
        Me.rcResRec.Rating = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcResRec.Size = New System.Drawing.Size(90, 20)
        Me.rcResRec.TabIndex = 1454
        Me.rcResRec.Tag = "numRanting"
        Me.rcResRec.Text = "RatingControl6"
        '
        'lblResRec
        '
        Me.lblResRec.Appearance.Options.UseTextOptions = True
        Me.lblResRec.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblResRec.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblResRec.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblResRec.Location = New System.Drawing.Point(66, 17)
        Me.lblResRec.Name = "lblResRec"
        Me.lblResRec.Size = New System.Drawing.Size(154, 13)
        Me.lblResRec.TabIndex = 1453
        Me.lblResRec.Text = "Respuesta ante reclamaciones"
        '
        'meObservaciones
        '
        Me.meObservaciones.Location = New System.Drawing.Point(49, 25)
        Me.meObservaciones.Name = "meObservaciones"
        Me.meObservaciones.Size = New System.Drawing.Size(492, 34)
        Me.meObservaciones.TabIndex = 1456
        '
        'btnCancelar
        '
        Me.btnCancelar.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnCancelar.Appearance.Options.UseFont = True
        Me.btnCancelar.ImageOptions.SvgImage = CType(resources.GetObject("btnCancelar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCancelar.Location = New System.Drawing.Point(344, 749)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(130, 37)
        Me.btnCancelar.TabIndex = 1703
        Me.btnCancelar.TabStop = False
        Me.btnCancelar.Text = "Cancelar"
        '
        'btnAceptar
        '
        Me.btnAceptar.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAceptar.Appearance.Options.UseFont = True
        Me.btnAceptar.ImageOptions.Image = CType(resources.GetObject("btnAceptar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAceptar.Location = New System.Drawing.Point(480, 749)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(130, 37)
        Me.btnAceptar.TabIndex = 1704
        Me.btnAceptar.TabStop = False
        Me.btnAceptar.Text = "Aceptar"
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(49, 19)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(21, 13)
        Me.LabelControl2.TabIndex = 1705
        Me.LabelControl2.Text = "Año"
        '
        'seAño
        '
        Me.seAño.EditValue = New Decimal(New Integer() {2020, 0, 0, 0})
        Me.seAño.Location = New System.Drawing.Point(49, 36)
        Me.seAño.Name = "seAño"
        Me.seAño.Properties.AutoHeight = False
        Me.seAño.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seAño.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.seAño.Properties.MaskSettings.Set("mask", "f0")
        Me.seAño.Size = New System.Drawing.Size(53, 23)
        Me.seAño.TabIndex = 1706
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.Controls.Add(Me.LabelControl73)
        Me.PanelControl3.Controls.Add(Me.lblInfoDoc2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(635, 63)
        Me.PanelControl3.TabIndex = 1798
        '
        'LabelControl73
        '
        Me.LabelControl73.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl73.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelControl73.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl73.Appearance.Options.UseBackColor = True
        Me.LabelControl73.Appearance.Options.UseFont = True
        Me.LabelControl73.Appearance.Options.UseForeColor = True
        Me.LabelControl73.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl73.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl73.Location = New System.Drawing.Point(2, 60)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(631, 1)
        Me.LabelControl73.TabIndex = 1698
        Me.LabelControl73.Tag = ""
        '
        'lblInfoDoc2
        '
        Me.lblInfoDoc2.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblInfoDoc2.Appearance.Options.UseFont = True
        Me.lblInfoDoc2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoDoc2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfoDoc2.Location = New System.Drawing.Point(2, 2)
        Me.lblInfoDoc2.Name = "lblInfoDoc2"
        Me.lblInfoDoc2.Size = New System.Drawing.Size(631, 59)
        Me.lblInfoDoc2.TabIndex = 1700
        Me.lblInfoDoc2.Text = "    EVALUACIÓN CLIENTE"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.txtNombre)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.txtCodigo)
        Me.PanelControl1.Controls.Add(Me.LabelControl44)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.seAño)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 63)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(635, 67)
        Me.PanelControl1.TabIndex = 1799
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(2, 64)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(631, 1)
        Me.LabelControl4.TabIndex = 1698
        Me.LabelControl4.Tag = ""
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl5)
        Me.PanelControl2.Controls.Add(Me.lblCalSer)
        Me.PanelControl2.Controls.Add(Me.rcCalSer)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 216)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(635, 47)
        Me.PanelControl2.TabIndex = 1800
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl5.Location = New System.Drawing.Point(2, 44)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(631, 1)
        Me.LabelControl5.TabIndex = 1698
        Me.LabelControl5.Tag = ""
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.LabelControl6)
        Me.PanelControl4.Controls.Add(Me.lblCalAcaIns)
        Me.PanelControl4.Controls.Add(Me.rcCalAcaIns)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 263)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(635, 47)
        Me.PanelControl4.TabIndex = 1801
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl6.Location = New System.Drawing.Point(2, 44)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(631, 1)
        Me.LabelControl6.TabIndex = 1698
        Me.LabelControl6.Tag = ""
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.LabelControl7)
        Me.PanelControl5.Controls.Add(Me.lblCalMatEmp)
        Me.PanelControl5.Controls.Add(Me.rcCalMatEmp)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 310)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(635, 47)
        Me.PanelControl5.TabIndex = 1802
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(2, 44)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(631, 1)
        Me.LabelControl7.TabIndex = 1698
        Me.LabelControl7.Tag = ""
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.LabelControl9)
        Me.PanelControl6.Controls.Add(Me.lblAteTec)
        Me.PanelControl6.Controls.Add(Me.rcAteTec)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 404)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(635, 47)
        Me.PanelControl6.TabIndex = 1804
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl9.Location = New System.Drawing.Point(2, 44)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(631, 1)
        Me.LabelControl9.TabIndex = 1698
        Me.LabelControl9.Tag = ""
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.LabelControl10)
        Me.PanelControl7.Controls.Add(Me.lblAteCom)
        Me.PanelControl7.Controls.Add(Me.rcAteCom)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 357)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(635, 47)
        Me.PanelControl7.TabIndex = 1803
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl10.Location = New System.Drawing.Point(2, 44)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(631, 1)
        Me.LabelControl10.TabIndex = 1698
        Me.LabelControl10.Tag = ""
        '
        'PanelControl8
        '
        Me.PanelControl8.Controls.Add(Me.LabelControl3)
        Me.PanelControl8.Controls.Add(Me.LabelControl13)
        Me.PanelControl8.Controls.Add(Me.LabelControl11)
        Me.PanelControl8.Controls.Add(Me.meObservaciones)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl8.Location = New System.Drawing.Point(0, 130)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(635, 86)
        Me.PanelControl8.TabIndex = 1806
        '
        'LabelControl3
        '
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(271, 65)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(119, 13)
        Me.LabelControl3.TabIndex = 1710
        Me.LabelControl3.Text = "PUNTUACIÓN DEL 1 a 4"
        '
        'LabelControl13
        '
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl13.Location = New System.Drawing.Point(49, 6)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl13.TabIndex = 1709
        Me.LabelControl13.Text = "Observaciones"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl11.Location = New System.Drawing.Point(2, 83)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(631, 1)
        Me.LabelControl11.TabIndex = 1698
        Me.LabelControl11.Tag = ""
        '
        'PanelControl9
        '
        Me.PanelControl9.Controls.Add(Me.LabelControl12)
        Me.PanelControl9.Controls.Add(Me.lblResRec)
        Me.PanelControl9.Controls.Add(Me.rcResRec)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl9.Location = New System.Drawing.Point(0, 451)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(635, 47)
        Me.PanelControl9.TabIndex = 1805
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl12.Location = New System.Drawing.Point(2, 44)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(631, 1)
        Me.LabelControl12.TabIndex = 1698
        Me.LabelControl12.Tag = ""
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl8.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(635, 802)
        Me.LabelControl8.TabIndex = 1807
        '
        'PanelControl10
        '
        Me.PanelControl10.Controls.Add(Me.LabelControl14)
        Me.PanelControl10.Controls.Add(Me.lblPlaEnt)
        Me.PanelControl10.Controls.Add(Me.rcPlaEnt)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl10.Location = New System.Drawing.Point(0, 498)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(635, 47)
        Me.PanelControl10.TabIndex = 1808
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl14.Location = New System.Drawing.Point(2, 44)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(631, 1)
        Me.LabelControl14.TabIndex = 1698
        Me.LabelControl14.Tag = ""
        '
        'lblPlaEnt
        '
        Me.lblPlaEnt.Appearance.Options.UseTextOptions = True
        Me.lblPlaEnt.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblPlaEnt.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblPlaEnt.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblPlaEnt.Location = New System.Drawing.Point(66, 17)
        Me.lblPlaEnt.Name = "lblPlaEnt"
        Me.lblPlaEnt.Size = New System.Drawing.Size(75, 13)
        Me.lblPlaEnt.TabIndex = 1453
        Me.lblPlaEnt.Text = "Plazos entrega"
        '
        'rcPlaEnt
        '
        Me.rcPlaEnt.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcPlaEnt.Location = New System.Drawing.Point(269, 15)
        Me.rcPlaEnt.Name = "rcPlaEnt"
        Me.rcPlaEnt.Properties.ItemCount = 4
        Me.rcPlaEnt.Rating = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcPlaEnt.Size = New System.Drawing.Size(90, 20)
        Me.rcPlaEnt.TabIndex = 1454
        Me.rcPlaEnt.Tag = "numRanting"
        Me.rcPlaEnt.Text = "RatingControl6"
        '
        'PanelControl11
        '
        Me.PanelControl11.Controls.Add(Me.LabelControl16)
        Me.PanelControl11.Controls.Add(Me.lblCumCon)
        Me.PanelControl11.Controls.Add(Me.rcCumCon)
        Me.PanelControl11.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl11.Location = New System.Drawing.Point(0, 545)
        Me.PanelControl11.Name = "PanelControl11"
        Me.PanelControl11.Size = New System.Drawing.Size(635, 47)
        Me.PanelControl11.TabIndex = 1809
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelControl16.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl16.Appearance.Options.UseBackColor = True
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseForeColor = True
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl16.Location = New System.Drawing.Point(2, 44)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(631, 1)
        Me.LabelControl16.TabIndex = 1698
        Me.LabelControl16.Tag = ""
        '
        'lblCumCon
        '
        Me.lblCumCon.Appearance.Options.UseTextOptions = True
        Me.lblCumCon.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCumCon.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCumCon.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblCumCon.Location = New System.Drawing.Point(66, 17)
        Me.lblCumCon.Name = "lblCumCon"
        Me.lblCumCon.Size = New System.Drawing.Size(119, 13)
        Me.lblCumCon.TabIndex = 1453
        Me.lblCumCon.Text = "Cumplimiento contrato"
        '
        'rcCumCon
        '
        Me.rcCumCon.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcCumCon.Location = New System.Drawing.Point(269, 15)
        Me.rcCumCon.Name = "rcCumCon"
        Me.rcCumCon.Properties.ItemCount = 4
        Me.rcCumCon.Rating = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcCumCon.Size = New System.Drawing.Size(90, 20)
        Me.rcCumCon.TabIndex = 1454
        Me.rcCumCon.Tag = "numRanting"
        Me.rcCumCon.Text = "RatingControl6"
        '
        'PanelControl12
        '
        Me.PanelControl12.Controls.Add(Me.LabelControl18)
        Me.PanelControl12.Controls.Add(Me.lblProPer)
        Me.PanelControl12.Controls.Add(Me.rcProPer)
        Me.PanelControl12.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl12.Location = New System.Drawing.Point(0, 592)
        Me.PanelControl12.Name = "PanelControl12"
        Me.PanelControl12.Size = New System.Drawing.Size(635, 47)
        Me.PanelControl12.TabIndex = 1810
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelControl18.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl18.Appearance.Options.UseBackColor = True
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseForeColor = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl18.Location = New System.Drawing.Point(2, 44)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(631, 1)
        Me.LabelControl18.TabIndex = 1698
        Me.LabelControl18.Tag = ""
        '
        'lblProPer
        '
        Me.lblProPer.Appearance.Options.UseTextOptions = True
        Me.lblProPer.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblProPer.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblProPer.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblProPer.Location = New System.Drawing.Point(66, 17)
        Me.lblProPer.Name = "lblProPer"
        Me.lblProPer.Size = New System.Drawing.Size(148, 13)
        Me.lblProPer.TabIndex = 1453
        Me.lblProPer.Text = "Profesionalidad del personal"
        '
        'rcProPer
        '
        Me.rcProPer.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcProPer.Location = New System.Drawing.Point(269, 15)
        Me.rcProPer.Name = "rcProPer"
        Me.rcProPer.Properties.ItemCount = 4
        Me.rcProPer.Rating = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcProPer.Size = New System.Drawing.Size(90, 20)
        Me.rcProPer.TabIndex = 1454
        Me.rcProPer.Tag = "numRanting"
        Me.rcProPer.Text = "RatingControl6"
        '
        'PanelControl13
        '
        Me.PanelControl13.Controls.Add(Me.LabelControl20)
        Me.PanelControl13.Controls.Add(Me.lblRelCalPre)
        Me.PanelControl13.Controls.Add(Me.rcRelCalPre)
        Me.PanelControl13.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl13.Location = New System.Drawing.Point(0, 639)
        Me.PanelControl13.Name = "PanelControl13"
        Me.PanelControl13.Size = New System.Drawing.Size(635, 47)
        Me.PanelControl13.TabIndex = 1811
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelControl20.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl20.Appearance.Options.UseBackColor = True
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Appearance.Options.UseForeColor = True
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl20.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl20.Location = New System.Drawing.Point(2, 44)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(631, 1)
        Me.LabelControl20.TabIndex = 1698
        Me.LabelControl20.Tag = ""
        '
        'lblRelCalPre
        '
        Me.lblRelCalPre.Appearance.Options.UseTextOptions = True
        Me.lblRelCalPre.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblRelCalPre.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblRelCalPre.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblRelCalPre.Location = New System.Drawing.Point(66, 17)
        Me.lblRelCalPre.Name = "lblRelCalPre"
        Me.lblRelCalPre.Size = New System.Drawing.Size(120, 13)
        Me.lblRelCalPre.TabIndex = 1453
        Me.lblRelCalPre.Text = "Relación calidad/precio"
        '
        'rcRelCalPre
        '
        Me.rcRelCalPre.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcRelCalPre.Location = New System.Drawing.Point(269, 15)
        Me.rcRelCalPre.Name = "rcRelCalPre"
        Me.rcRelCalPre.Properties.ItemCount = 4
        Me.rcRelCalPre.Rating = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcRelCalPre.Size = New System.Drawing.Size(90, 20)
        Me.rcRelCalPre.TabIndex = 1454
        Me.rcRelCalPre.Tag = "numRanting"
        Me.rcRelCalPre.Text = "RatingControl6"
        '
        'PanelControl14
        '
        Me.PanelControl14.Controls.Add(Me.LabelControl22)
        Me.PanelControl14.Controls.Add(Me.lblGraRec)
        Me.PanelControl14.Controls.Add(Me.rcGraRec)
        Me.PanelControl14.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl14.Location = New System.Drawing.Point(0, 686)
        Me.PanelControl14.Name = "PanelControl14"
        Me.PanelControl14.Size = New System.Drawing.Size(635, 47)
        Me.PanelControl14.TabIndex = 1812
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.BackColor = System.Drawing.Color.Gray
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelControl22.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl22.Appearance.Options.UseBackColor = True
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Appearance.Options.UseForeColor = True
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl22.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl22.Location = New System.Drawing.Point(2, 44)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(631, 1)
        Me.LabelControl22.TabIndex = 1698
        Me.LabelControl22.Tag = ""
        '
        'lblGraRec
        '
        Me.lblGraRec.Appearance.Options.UseTextOptions = True
        Me.lblGraRec.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblGraRec.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblGraRec.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblGraRec.Location = New System.Drawing.Point(66, 17)
        Me.lblGraRec.Name = "lblGraRec"
        Me.lblGraRec.Size = New System.Drawing.Size(72, 13)
        Me.lblGraRec.TabIndex = 1453
        Me.lblGraRec.Text = "Grado Recom."
        '
        'rcGraRec
        '
        Me.rcGraRec.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcGraRec.Location = New System.Drawing.Point(269, 15)
        Me.rcGraRec.Name = "rcGraRec"
        Me.rcGraRec.Properties.ItemCount = 4
        Me.rcGraRec.Rating = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcGraRec.Size = New System.Drawing.Size(90, 20)
        Me.rcGraRec.TabIndex = 1454
        Me.rcGraRec.Tag = "numRanting"
        Me.rcGraRec.Text = "RatingControl6"
        '
        'frmEvaluacionCliAltas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 802)
        Me.Controls.Add(Me.PanelControl14)
        Me.Controls.Add(Me.PanelControl13)
        Me.Controls.Add(Me.PanelControl12)
        Me.Controls.Add(Me.PanelControl11)
        Me.Controls.Add(Me.PanelControl10)
        Me.Controls.Add(Me.PanelControl9)
        Me.Controls.Add(Me.PanelControl6)
        Me.Controls.Add(Me.PanelControl7)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.PanelControl8)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.LabelControl8)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEvaluacionCliAltas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Evaluación"
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rcCalSer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rcCalAcaIns.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rcCalMatEmp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rcAteCom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rcAteTec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rcResRec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.meObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.PanelControl7.PerformLayout()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.PanelControl8.PerformLayout()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl9.ResumeLayout(False)
        Me.PanelControl9.PerformLayout()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        Me.PanelControl10.PerformLayout()
        CType(Me.rcPlaEnt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl11.ResumeLayout(False)
        Me.PanelControl11.PerformLayout()
        CType(Me.rcCumCon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl12.ResumeLayout(False)
        Me.PanelControl12.PerformLayout()
        CType(Me.rcProPer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl13.ResumeLayout(False)
        Me.PanelControl13.PerformLayout()
        CType(Me.rcRelCalPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl14.ResumeLayout(False)
        Me.PanelControl14.PerformLayout()
        CType(Me.rcGraRec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCalSer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rcCalSer As DevExpress.XtraEditors.RatingControl
    Friend WithEvents rcCalAcaIns As DevExpress.XtraEditors.RatingControl
    Friend WithEvents lblCalAcaIns As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rcCalMatEmp As DevExpress.XtraEditors.RatingControl
    Friend WithEvents lblCalMatEmp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rcAteCom As DevExpress.XtraEditors.RatingControl
    Friend WithEvents lblAteCom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rcAteTec As DevExpress.XtraEditors.RatingControl
    Friend WithEvents lblAteTec As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rcResRec As DevExpress.XtraEditors.RatingControl
    Friend WithEvents lblResRec As DevExpress.XtraEditors.LabelControl
    Friend WithEvents meObservaciones As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents seAño As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl73 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfoDoc2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl9 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPlaEnt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rcPlaEnt As DevExpress.XtraEditors.RatingControl
    Friend WithEvents PanelControl11 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCumCon As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rcCumCon As DevExpress.XtraEditors.RatingControl
    Friend WithEvents PanelControl12 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblProPer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rcProPer As DevExpress.XtraEditors.RatingControl
    Friend WithEvents PanelControl13 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRelCalPre As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rcRelCalPre As DevExpress.XtraEditors.RatingControl
    Friend WithEvents PanelControl14 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGraRec As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rcGraRec As DevExpress.XtraEditors.RatingControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
End Class
