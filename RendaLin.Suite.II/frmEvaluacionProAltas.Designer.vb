<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEvaluacionProAltas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEvaluacionProAltas))
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPreCal = New DevExpress.XtraEditors.LabelControl()
        Me.rcPreCal = New DevExpress.XtraEditors.RatingControl()
        Me.rcCumPla = New DevExpress.XtraEditors.RatingControl()
        Me.lblCumPla = New DevExpress.XtraEditors.LabelControl()
        Me.rcCapRes = New DevExpress.XtraEditors.RatingControl()
        Me.lblCapRes = New DevExpress.XtraEditors.LabelControl()
        Me.rcAteCom = New DevExpress.XtraEditors.RatingControl()
        Me.lblAteCom = New DevExpress.XtraEditors.LabelControl()
        Me.rcCumEsp = New DevExpress.XtraEditors.RatingControl()
        Me.lblCumEsp = New DevExpress.XtraEditors.LabelControl()
        Me.rcFacPag = New DevExpress.XtraEditors.RatingControl()
        Me.lblFacPag = New DevExpress.XtraEditors.LabelControl()
        Me.meObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.btnCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.seAño = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtArticuloservicio = New DevExpress.XtraEditors.TextEdit()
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
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rcPreCal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rcCumPla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rcCapRes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rcAteCom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rcCumEsp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rcFacPag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.meObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArticuloservicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SuspendLayout()
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = 0
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(556, 4)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCodigo.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCodigo.Properties.Appearance.Options.UseBackColor = True
        Me.txtCodigo.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.Mask.EditMask = "d"
        Me.txtCodigo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCodigo.Size = New System.Drawing.Size(69, 28)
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
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(278, 112)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(347, 13)
        Me.LabelControl1.TabIndex = 1310
        Me.LabelControl1.Text = "PUNTUACIÓN 1 a 5     (Siendo 1 Nada Satisfecho y 5 Muy Satisfecho)"
        '
        'lblPreCal
        '
        Me.lblPreCal.Appearance.Options.UseTextOptions = True
        Me.lblPreCal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblPreCal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblPreCal.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblPreCal.Location = New System.Drawing.Point(66, 17)
        Me.lblPreCal.Name = "lblPreCal"
        Me.lblPreCal.Size = New System.Drawing.Size(93, 13)
        Me.lblPreCal.TabIndex = 1311
        Me.lblPreCal.Text = "PRECIO / CALIDAD"
        '
        'rcPreCal
        '
        Me.rcPreCal.EditValue = CType(0, Decimal)
        Me.rcPreCal.Location = New System.Drawing.Point(271, 15)
        Me.rcPreCal.Name = "rcPreCal"
        Me.rcPreCal.Rating = CType(0, Decimal)
        Me.rcPreCal.Size = New System.Drawing.Size(112, 20)
        Me.rcPreCal.TabIndex = 1444
        Me.rcPreCal.Tag = "numRanting"
        Me.rcPreCal.Text = "RatingControl1"
        '
        'rcCumPla
        '
        Me.rcCumPla.EditValue = CType(0, Decimal)
        Me.rcCumPla.Location = New System.Drawing.Point(271, 15)
        Me.rcCumPla.Name = "rcCumPla"
        Me.rcCumPla.Rating = CType(0, Decimal)
        Me.rcCumPla.Size = New System.Drawing.Size(112, 20)
        Me.rcCumPla.TabIndex = 1446
        Me.rcCumPla.Tag = "numRanting"
        Me.rcCumPla.Text = "RatingControl2"
        '
        'lblCumPla
        '
        Me.lblCumPla.Appearance.Options.UseTextOptions = True
        Me.lblCumPla.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCumPla.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCumPla.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblCumPla.Location = New System.Drawing.Point(66, 17)
        Me.lblCumPla.Name = "lblCumPla"
        Me.lblCumPla.Size = New System.Drawing.Size(123, 13)
        Me.lblCumPla.TabIndex = 1445
        Me.lblCumPla.Text = "CUMPLIMIENTO PLAZOS"
        '
        'rcCapRes
        '
        Me.rcCapRes.EditValue = CType(0, Decimal)
        Me.rcCapRes.Location = New System.Drawing.Point(269, 15)
        Me.rcCapRes.Name = "rcCapRes"
        Me.rcCapRes.Rating = CType(0, Decimal)
        Me.rcCapRes.Size = New System.Drawing.Size(112, 20)
        Me.rcCapRes.TabIndex = 1448
        Me.rcCapRes.Tag = "numRanting"
        Me.rcCapRes.Text = "RatingControl3"
        '
        'lblCapRes
        '
        Me.lblCapRes.Appearance.Options.UseTextOptions = True
        Me.lblCapRes.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCapRes.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCapRes.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblCapRes.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCapRes.Location = New System.Drawing.Point(59, 10)
        Me.lblCapRes.Name = "lblCapRes"
        Me.lblCapRes.Size = New System.Drawing.Size(147, 26)
        Me.lblCapRes.TabIndex = 1447
        Me.lblCapRes.Text = "CAPACIDAD DE RESPUESTA ANTE INCIDENCIAS"
        '
        'rcAteCom
        '
        Me.rcAteCom.EditValue = CType(0, Decimal)
        Me.rcAteCom.Location = New System.Drawing.Point(271, 15)
        Me.rcAteCom.Name = "rcAteCom"
        Me.rcAteCom.Rating = CType(0, Decimal)
        Me.rcAteCom.Size = New System.Drawing.Size(112, 20)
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
        Me.lblAteCom.Size = New System.Drawing.Size(118, 13)
        Me.lblAteCom.TabIndex = 1449
        Me.lblAteCom.Text = "ATENCION COMERCIAL"
        '
        'rcCumEsp
        '
        Me.rcCumEsp.EditValue = CType(0, Decimal)
        Me.rcCumEsp.Location = New System.Drawing.Point(269, 15)
        Me.rcCumEsp.Name = "rcCumEsp"
        Me.rcCumEsp.Rating = CType(0, Decimal)
        Me.rcCumEsp.Size = New System.Drawing.Size(112, 20)
        Me.rcCumEsp.TabIndex = 1452
        Me.rcCumEsp.Tag = "numRanting"
        Me.rcCumEsp.Text = "RatingControl5"
        '
        'lblCumEsp
        '
        Me.lblCumEsp.Appearance.Options.UseTextOptions = True
        Me.lblCumEsp.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCumEsp.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblCumEsp.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblCumEsp.Location = New System.Drawing.Point(66, 17)
        Me.lblCumEsp.Name = "lblCumEsp"
        Me.lblCumEsp.Size = New System.Drawing.Size(180, 13)
        Me.lblCumEsp.TabIndex = 1451
        Me.lblCumEsp.Text = "CUMPLIMIENTO ESPECIFICACIONES"
        '
        'rcFacPag
        '
        Me.rcFacPag.EditValue = CType(0, Decimal)
        Me.rcFacPag.Location = New System.Drawing.Point(269, 15)
        Me.rcFacPag.Name = "rcFacPag"
        Me.rcFacPag.Rating = CType(0, Decimal)
        Me.rcFacPag.Size = New System.Drawing.Size(112, 20)
        Me.rcFacPag.TabIndex = 1454
        Me.rcFacPag.Tag = "numRanting"
        Me.rcFacPag.Text = "RatingControl6"
        '
        'lblFacPag
        '
        Me.lblFacPag.Appearance.Options.UseTextOptions = True
        Me.lblFacPag.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblFacPag.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblFacPag.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblFacPag.Location = New System.Drawing.Point(66, 17)
        Me.lblFacPag.Name = "lblFacPag"
        Me.lblFacPag.Size = New System.Drawing.Size(104, 13)
        Me.lblFacPag.TabIndex = 1453
        Me.lblFacPag.Text = "FACILIDAD DE PAGO"
        '
        'meObservaciones
        '
        Me.meObservaciones.Location = New System.Drawing.Point(49, 72)
        Me.meObservaciones.Name = "meObservaciones"
        Me.meObservaciones.Size = New System.Drawing.Size(492, 34)
        Me.meObservaciones.TabIndex = 1456
        '
        'btnCancelar
        '
        Me.btnCancelar.ImageOptions.SvgImage = CType(resources.GetObject("btnCancelar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCancelar.Location = New System.Drawing.Point(337, 573)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(130, 37)
        Me.btnCancelar.TabIndex = 1703
        Me.btnCancelar.TabStop = False
        Me.btnCancelar.Text = "Cancelar"
        '
        'btnAceptar
        '
        Me.btnAceptar.ImageOptions.Image = CType(resources.GetObject("btnAceptar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAceptar.Location = New System.Drawing.Point(473, 573)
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
        'LabelControl3
        '
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(49, 10)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl3.TabIndex = 1708
        Me.LabelControl3.Text = "Articulo / Servicio"
        '
        'txtArticuloservicio
        '
        Me.txtArticuloservicio.EditValue = ""
        Me.txtArticuloservicio.EnterMoveNextControl = True
        Me.txtArticuloservicio.Location = New System.Drawing.Point(49, 27)
        Me.txtArticuloservicio.Name = "txtArticuloservicio"
        Me.txtArticuloservicio.Properties.AutoHeight = False
        Me.txtArticuloservicio.Size = New System.Drawing.Size(259, 23)
        Me.txtArticuloservicio.TabIndex = 1707
        Me.txtArticuloservicio.Tag = "strArticuloservicio"
        Me.txtArticuloservicio.ToolTipTitle = "Cliente"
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
        Me.lblInfoDoc2.Text = "    EVALUACIÓN PROVEEDOR"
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
        Me.PanelControl2.Controls.Add(Me.lblPreCal)
        Me.PanelControl2.Controls.Add(Me.rcPreCal)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 262)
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
        Me.PanelControl4.Controls.Add(Me.lblCumPla)
        Me.PanelControl4.Controls.Add(Me.rcCumPla)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 309)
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
        Me.PanelControl5.Controls.Add(Me.lblCapRes)
        Me.PanelControl5.Controls.Add(Me.rcCapRes)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 356)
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
        Me.PanelControl6.Controls.Add(Me.lblCumEsp)
        Me.PanelControl6.Controls.Add(Me.rcCumEsp)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 450)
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
        Me.PanelControl7.Location = New System.Drawing.Point(0, 403)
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
        Me.PanelControl8.Controls.Add(Me.LabelControl13)
        Me.PanelControl8.Controls.Add(Me.LabelControl11)
        Me.PanelControl8.Controls.Add(Me.LabelControl1)
        Me.PanelControl8.Controls.Add(Me.txtArticuloservicio)
        Me.PanelControl8.Controls.Add(Me.LabelControl3)
        Me.PanelControl8.Controls.Add(Me.meObservaciones)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl8.Location = New System.Drawing.Point(0, 130)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(635, 132)
        Me.PanelControl8.TabIndex = 1806
        '
        'LabelControl13
        '
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl13.Location = New System.Drawing.Point(49, 53)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(337, 13)
        Me.LabelControl13.TabIndex = 1709
        Me.LabelControl13.Text = "Observaciones  (Anotar Bajas y Altas así como NO Conformidades)"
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
        Me.LabelControl11.Location = New System.Drawing.Point(2, 129)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(631, 1)
        Me.LabelControl11.TabIndex = 1698
        Me.LabelControl11.Tag = ""
        '
        'PanelControl9
        '
        Me.PanelControl9.Controls.Add(Me.LabelControl12)
        Me.PanelControl9.Controls.Add(Me.lblFacPag)
        Me.PanelControl9.Controls.Add(Me.rcFacPag)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl9.Location = New System.Drawing.Point(0, 497)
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
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl8.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(635, 639)
        Me.LabelControl8.TabIndex = 1807
        '
        'frmEvaluacionProAltas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 639)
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
        Me.Name = "frmEvaluacionProAltas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Evaluación"
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rcPreCal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rcCumPla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rcCapRes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rcAteCom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rcCumEsp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rcFacPag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.meObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArticuloservicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPreCal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rcPreCal As DevExpress.XtraEditors.RatingControl
    Friend WithEvents rcCumPla As DevExpress.XtraEditors.RatingControl
    Friend WithEvents lblCumPla As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rcCapRes As DevExpress.XtraEditors.RatingControl
    Friend WithEvents lblCapRes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rcAteCom As DevExpress.XtraEditors.RatingControl
    Friend WithEvents lblAteCom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rcCumEsp As DevExpress.XtraEditors.RatingControl
    Friend WithEvents lblCumEsp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rcFacPag As DevExpress.XtraEditors.RatingControl
    Friend WithEvents lblFacPag As DevExpress.XtraEditors.LabelControl
    Friend WithEvents meObservaciones As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents seAño As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtArticuloservicio As DevExpress.XtraEditors.TextEdit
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
End Class
