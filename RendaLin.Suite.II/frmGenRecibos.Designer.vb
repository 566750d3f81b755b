<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGenRecibos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGenRecibos))
        Me.txtPais = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvincia = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPoblacion = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodPos = New DevExpress.XtraEditors.TextEdit()
        Me.txtDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNif = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporte = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFecLibra = New DevExpress.XtraEditors.DateEdit()
        Me.dtpFecVto = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpoLetras = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLugarLib = New DevExpress.XtraEditors.TextEdit()
        Me.txtNotas = New DevExpress.XtraEditors.MemoEdit()
        Me.txtConcepto = New DevExpress.XtraEditors.MemoEdit()
        Me.slueFormaPago = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormaPago = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueIdBanco = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewIdBanco = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cboMesNcobro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDiasCobro1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDiasCobro2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl()
        Me.tnpBarra = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbCrear = New DevExpress.XtraBars.Navigation.NavButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdSalir = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecLibra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecLibra.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecVto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecVto.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpoLetras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLugarLib.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConcepto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormaPago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMesNcobro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasCobro1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasCobro2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPais
        '
        Me.txtPais.Enabled = False
        Me.txtPais.Location = New System.Drawing.Point(253, 192)
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.Properties.Appearance.Options.UseFont = True
        Me.txtPais.Properties.AutoHeight = False
        Me.txtPais.Size = New System.Drawing.Size(149, 23)
        Me.txtPais.TabIndex = 135
        '
        'txtProvincia
        '
        Me.txtProvincia.Enabled = False
        Me.txtProvincia.Location = New System.Drawing.Point(21, 192)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Properties.Appearance.Options.UseFont = True
        Me.txtProvincia.Properties.AutoHeight = False
        Me.txtProvincia.Size = New System.Drawing.Size(226, 23)
        Me.txtProvincia.TabIndex = 134
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(253, 174)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(21, 15)
        Me.LabelControl9.TabIndex = 131
        Me.LabelControl9.Text = "País"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(21, 174)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(49, 15)
        Me.LabelControl8.TabIndex = 130
        Me.LabelControl8.Text = "Provincia"
        '
        'txtPoblacion
        '
        Me.txtPoblacion.Enabled = False
        Me.txtPoblacion.Location = New System.Drawing.Point(438, 149)
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacion.Properties.AutoHeight = False
        Me.txtPoblacion.Size = New System.Drawing.Size(267, 23)
        Me.txtPoblacion.TabIndex = 129
        '
        'txtCodPos
        '
        Me.txtCodPos.Enabled = False
        Me.txtCodPos.Location = New System.Drawing.Point(371, 149)
        Me.txtCodPos.Name = "txtCodPos"
        Me.txtCodPos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPos.Properties.Appearance.Options.UseFont = True
        Me.txtCodPos.Properties.AutoHeight = False
        Me.txtCodPos.Size = New System.Drawing.Size(61, 23)
        Me.txtCodPos.TabIndex = 128
        '
        'txtDomicilio
        '
        Me.txtDomicilio.Enabled = False
        Me.txtDomicilio.Location = New System.Drawing.Point(21, 149)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtDomicilio.Properties.AutoHeight = False
        Me.txtDomicilio.Size = New System.Drawing.Size(348, 23)
        Me.txtDomicilio.TabIndex = 127
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(438, 131)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl7.TabIndex = 126
        Me.LabelControl7.Text = "Población"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(371, 131)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(21, 15)
        Me.LabelControl6.TabIndex = 125
        Me.LabelControl6.Text = "C.P."
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(21, 131)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(51, 15)
        Me.LabelControl4.TabIndex = 124
        Me.LabelControl4.Text = "Domicilio"
        '
        'txtNif
        '
        Me.txtNif.Enabled = False
        Me.txtNif.Location = New System.Drawing.Point(553, 106)
        Me.txtNif.Name = "txtNif"
        Me.txtNif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNif.Properties.Appearance.Options.UseFont = True
        Me.txtNif.Properties.AutoHeight = False
        Me.txtNif.Size = New System.Drawing.Size(152, 23)
        Me.txtNif.TabIndex = 123
        '
        'txtNombre
        '
        Me.txtNombre.Enabled = False
        Me.txtNombre.Location = New System.Drawing.Point(88, 106)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Size = New System.Drawing.Size(459, 23)
        Me.txtNombre.TabIndex = 122
        '
        'txtCodigo
        '
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.Location = New System.Drawing.Point(21, 106)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Size = New System.Drawing.Size(61, 23)
        Me.txtCodigo.TabIndex = 121
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(553, 88)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(26, 15)
        Me.LabelControl3.TabIndex = 120
        Me.LabelControl3.Text = "C.I.F."
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(88, 88)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl2.TabIndex = 119
        Me.LabelControl2.Text = "Cliente"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(21, 88)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl1.TabIndex = 118
        Me.LabelControl1.Text = "Código"
        '
        'LabelControl5
        '
        Me.LabelControl5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl5.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.LabelControl5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl5.Location = New System.Drawing.Point(21, 69)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(175, 15)
        Me.LabelControl5.TabIndex = 117
        Me.LabelControl5.Text = " Nombre y Domicilio del Librado:"
        '
        'LabelControl12
        '
        Me.LabelControl12.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl12.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl12.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.LabelControl12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl12.Location = New System.Drawing.Point(21, 225)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(0, 0)
        Me.LabelControl12.TabIndex = 139
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(471, 231)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl13.TabIndex = 140
        Me.LabelControl13.Text = "Banco"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(210, 231)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(80, 15)
        Me.LabelControl15.TabIndex = 142
        Me.LabelControl15.Text = "Forma de Pago"
        '
        'LabelControl17
        '
        Me.LabelControl17.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl17.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl17.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.LabelControl17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl17.Location = New System.Drawing.Point(21, 284)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(119, 15)
        Me.LabelControl17.TabIndex = 152
        Me.LabelControl17.Text = " Lugar del Libramiento"
        '
        'txtImporte
        '
        Me.txtImporte.Location = New System.Drawing.Point(531, 302)
        Me.txtImporte.Name = "txtImporte"
        Me.txtImporte.Properties.AccessibleName = "Importe"
        Me.txtImporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporte.Properties.Appearance.Options.UseFont = True
        Me.txtImporte.Properties.AutoHeight = False
        Me.txtImporte.Size = New System.Drawing.Size(172, 23)
        Me.txtImporte.TabIndex = 155
        '
        'LabelControl18
        '
        Me.LabelControl18.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseTextOptions = True
        Me.LabelControl18.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl18.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl18.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.LabelControl18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl18.Location = New System.Drawing.Point(528, 284)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(45, 15)
        Me.LabelControl18.TabIndex = 154
        Me.LabelControl18.Text = " Importe"
        '
        'LabelControl19
        '
        Me.LabelControl19.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Appearance.Options.UseTextOptions = True
        Me.LabelControl19.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl19.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl19.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.LabelControl19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl19.Location = New System.Drawing.Point(21, 335)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(120, 15)
        Me.LabelControl19.TabIndex = 156
        Me.LabelControl19.Text = " Fecha del Libramiento"
        '
        'LabelControl20
        '
        Me.LabelControl20.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Appearance.Options.UseTextOptions = True
        Me.LabelControl20.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl20.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl20.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.RightTop
        Me.LabelControl20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl20.Location = New System.Drawing.Point(156, 335)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(120, 15)
        Me.LabelControl20.TabIndex = 157
        Me.LabelControl20.Text = " Fecha de Vencimiento"
        '
        'dtpFecLibra
        '
        Me.dtpFecLibra.EditValue = Nothing
        Me.dtpFecLibra.Location = New System.Drawing.Point(21, 350)
        Me.dtpFecLibra.Name = "dtpFecLibra"
        Me.dtpFecLibra.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecLibra.Properties.Appearance.Options.UseFont = True
        Me.dtpFecLibra.Properties.AutoHeight = False
        Me.dtpFecLibra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecLibra.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecLibra.Size = New System.Drawing.Size(126, 23)
        Me.dtpFecLibra.TabIndex = 158
        '
        'dtpFecVto
        '
        Me.dtpFecVto.EditValue = Nothing
        Me.dtpFecVto.Location = New System.Drawing.Point(158, 350)
        Me.dtpFecVto.Name = "dtpFecVto"
        Me.dtpFecVto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecVto.Properties.Appearance.Options.UseFont = True
        Me.dtpFecVto.Properties.AutoHeight = False
        Me.dtpFecVto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecVto.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecVto.Size = New System.Drawing.Size(126, 23)
        Me.dtpFecVto.TabIndex = 159
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(21, 386)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(336, 15)
        Me.LabelControl21.TabIndex = 160
        Me.LabelControl21.Text = "Por este documento pagará el Cliente al vencimiento expresado"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(117, 417)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(9, 15)
        Me.LabelControl22.TabIndex = 161
        Me.LabelControl22.Text = "a:"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Location = New System.Drawing.Point(50, 449)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(77, 15)
        Me.LabelControl23.TabIndex = 162
        Me.LabelControl23.Text = "la cantidad de:"
        '
        'txtEmpresa
        '
        Me.txtEmpresa.Location = New System.Drawing.Point(132, 414)
        Me.txtEmpresa.Name = "txtEmpresa"
        Me.txtEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtEmpresa.Properties.AutoHeight = False
        Me.txtEmpresa.Size = New System.Drawing.Size(571, 23)
        Me.txtEmpresa.TabIndex = 163
        '
        'txtImpoLetras
        '
        Me.txtImpoLetras.Location = New System.Drawing.Point(132, 446)
        Me.txtImpoLetras.Name = "txtImpoLetras"
        Me.txtImpoLetras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpoLetras.Properties.Appearance.Options.UseFont = True
        Me.txtImpoLetras.Properties.AutoHeight = False
        Me.txtImpoLetras.Size = New System.Drawing.Size(571, 23)
        Me.txtImpoLetras.TabIndex = 164
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Location = New System.Drawing.Point(21, 533)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(77, 15)
        Me.LabelControl24.TabIndex = 166
        Me.LabelControl24.Text = "Observaciones"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Location = New System.Drawing.Point(21, 486)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(52, 15)
        Me.LabelControl25.TabIndex = 167
        Me.LabelControl25.Text = "Concepto"
        '
        'txtLugarLib
        '
        Me.txtLugarLib.Location = New System.Drawing.Point(21, 302)
        Me.txtLugarLib.Name = "txtLugarLib"
        Me.txtLugarLib.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLugarLib.Properties.Appearance.Options.UseFont = True
        Me.txtLugarLib.Properties.AutoHeight = False
        Me.txtLugarLib.Size = New System.Drawing.Size(492, 23)
        Me.txtLugarLib.TabIndex = 168
        '
        'txtNotas
        '
        Me.txtNotas.Location = New System.Drawing.Point(21, 552)
        Me.txtNotas.Name = "txtNotas"
        Me.txtNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotas.Properties.Appearance.Options.UseFont = True
        Me.txtNotas.Size = New System.Drawing.Size(705, 25)
        Me.txtNotas.TabIndex = 169
        '
        'txtConcepto
        '
        Me.txtConcepto.Location = New System.Drawing.Point(21, 502)
        Me.txtConcepto.Name = "txtConcepto"
        Me.txtConcepto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConcepto.Properties.Appearance.Options.UseFont = True
        Me.txtConcepto.Size = New System.Drawing.Size(705, 25)
        Me.txtConcepto.TabIndex = 170
        '
        'slueFormaPago
        '
        Me.slueFormaPago.EditValue = ""
        Me.slueFormaPago.EnterMoveNextControl = True
        Me.slueFormaPago.Location = New System.Drawing.Point(210, 251)
        Me.slueFormaPago.Name = "slueFormaPago"
        Me.slueFormaPago.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFormaPago.Properties.Appearance.Options.UseFont = True
        Me.slueFormaPago.Properties.AutoHeight = False
        Me.slueFormaPago.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormaPago.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueFormaPago.Properties.NullText = ""
        Me.slueFormaPago.Properties.PopupView = Me.slueViewFormaPago
        Me.slueFormaPago.Size = New System.Drawing.Size(255, 23)
        Me.slueFormaPago.TabIndex = 175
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
        'slueIdBanco
        '
        Me.slueIdBanco.EditValue = ""
        Me.slueIdBanco.Location = New System.Drawing.Point(471, 251)
        Me.slueIdBanco.Name = "slueIdBanco"
        Me.slueIdBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueIdBanco.Properties.Appearance.Options.UseFont = True
        Me.slueIdBanco.Properties.AutoHeight = False
        Me.slueIdBanco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueIdBanco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueIdBanco.Properties.NullText = ""
        Me.slueIdBanco.Properties.PopupView = Me.slueViewIdBanco
        Me.slueIdBanco.Size = New System.Drawing.Size(234, 23)
        Me.slueIdBanco.TabIndex = 1294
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
        'cboMesNcobro
        '
        Me.cboMesNcobro.EditValue = ""
        Me.cboMesNcobro.EnterMoveNextControl = True
        Me.cboMesNcobro.Location = New System.Drawing.Point(21, 251)
        Me.cboMesNcobro.Name = "cboMesNcobro"
        Me.cboMesNcobro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMesNcobro.Properties.Appearance.Options.UseFont = True
        Me.cboMesNcobro.Properties.AutoHeight = False
        Me.cboMesNcobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboMesNcobro.Size = New System.Drawing.Size(98, 23)
        Me.cboMesNcobro.TabIndex = 1295
        Me.cboMesNcobro.Tag = "strMesNcobro"
        Me.cboMesNcobro.ToolTipTitle = "Mes de no Pago"
        '
        'LabelControl56
        '
        Me.LabelControl56.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl56.Appearance.Options.UseFont = True
        Me.LabelControl56.Location = New System.Drawing.Point(21, 231)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(89, 15)
        Me.LabelControl56.TabIndex = 1298
        Me.LabelControl56.Text = "Mes de NO Pago"
        '
        'txtDiasCobro1
        '
        Me.txtDiasCobro1.EditValue = ""
        Me.txtDiasCobro1.EnterMoveNextControl = True
        Me.txtDiasCobro1.Location = New System.Drawing.Point(125, 251)
        Me.txtDiasCobro1.Name = "txtDiasCobro1"
        Me.txtDiasCobro1.Properties.AccessibleName = "Entero"
        Me.txtDiasCobro1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiasCobro1.Properties.Appearance.Options.UseFont = True
        Me.txtDiasCobro1.Properties.AutoHeight = False
        Me.txtDiasCobro1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDiasCobro1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDiasCobro1.Size = New System.Drawing.Size(38, 23)
        Me.txtDiasCobro1.TabIndex = 1296
        Me.txtDiasCobro1.Tag = "numDiasCobro1"
        Me.txtDiasCobro1.ToolTipTitle = "Día 1 de Pago"
        '
        'txtDiasCobro2
        '
        Me.txtDiasCobro2.EditValue = ""
        Me.txtDiasCobro2.EnterMoveNextControl = True
        Me.txtDiasCobro2.Location = New System.Drawing.Point(166, 251)
        Me.txtDiasCobro2.Name = "txtDiasCobro2"
        Me.txtDiasCobro2.Properties.AccessibleName = "Entero"
        Me.txtDiasCobro2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiasCobro2.Properties.Appearance.Options.UseFont = True
        Me.txtDiasCobro2.Properties.AutoHeight = False
        Me.txtDiasCobro2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDiasCobro2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDiasCobro2.Size = New System.Drawing.Size(38, 23)
        Me.txtDiasCobro2.TabIndex = 1297
        Me.txtDiasCobro2.Tag = "numDiasCobro2"
        Me.txtDiasCobro2.ToolTipTitle = "Día 2 de Pago"
        '
        'LabelControl57
        '
        Me.LabelControl57.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl57.Appearance.Options.UseFont = True
        Me.LabelControl57.Location = New System.Drawing.Point(125, 231)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(68, 15)
        Me.LabelControl57.TabIndex = 1299
        Me.LabelControl57.Text = "Días de Pago"
        '
        'tnpBarra
        '
        Me.tnpBarra.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.tnpBarra.Buttons.Add(Me.nbCrear)
        Me.tnpBarra.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpBarra.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBarra.Location = New System.Drawing.Point(360, 12)
        Me.tnpBarra.Name = "tnpBarra"
        Me.tnpBarra.Size = New System.Drawing.Size(171, 36)
        Me.tnpBarra.TabIndex = 1587
        '
        'nbCrear
        '
        Me.nbCrear.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbCrear.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbCrear.Appearance.Options.UseFont = True
        Me.nbCrear.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbCrear.AppearanceDisabled.Options.UseFont = True
        Me.nbCrear.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbCrear.AppearanceHovered.Options.UseFont = True
        Me.nbCrear.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbCrear.AppearanceSelected.Options.UseFont = True
        Me.nbCrear.Caption = "Crear Vencimiento"
        Me.nbCrear.ImageOptions.SvgImage = CType(resources.GetObject("nbCrear.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCrear.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCrear.Name = "nbCrear"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.TileNavPane1)
        Me.PanelControl2.Controls.Add(Me.tnpBarra)
        Me.PanelControl2.Controls.Add(Me.LabelControl10)
        Me.PanelControl2.Controls.Add(Me.LabelControl38)
        Me.PanelControl2.Controls.Add(Me.LabelControl11)
        Me.PanelControl2.Controls.Add(Me.LabelControl30)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(744, 64)
        Me.PanelControl2.TabIndex = 1750
        '
        'TileNavPane1
        '
        Me.TileNavPane1.BackColor = System.Drawing.Color.White
        Me.TileNavPane1.Buttons.Add(Me.cmdSalir)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(645, 12)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(81, 36)
        Me.TileNavPane1.TabIndex = 2285
        Me.TileNavPane1.Text = "1"
        '
        'cmdSalir
        '
        Me.cmdSalir.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdSalir.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdSalir.Appearance.Options.UseFont = True
        Me.cmdSalir.Caption = Nothing
        Me.cmdSalir.ImageOptions.SvgImage = CType(resources.GetObject("cmdSalir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSalir.ImageOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.cmdSalir.Name = "cmdSalir"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Location = New System.Drawing.Point(36, 12)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(554, 36)
        Me.LabelControl10.TabIndex = 1793
        Me.LabelControl10.Text = "GENERADOR DE VENCIMIENTOS"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(744, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl11.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(744, 1)
        Me.LabelControl11.TabIndex = 1698
        Me.LabelControl11.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'frmGenRecibos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(744, 602)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.cboMesNcobro)
        Me.Controls.Add(Me.LabelControl56)
        Me.Controls.Add(Me.txtDiasCobro1)
        Me.Controls.Add(Me.txtDiasCobro2)
        Me.Controls.Add(Me.LabelControl57)
        Me.Controls.Add(Me.slueIdBanco)
        Me.Controls.Add(Me.slueFormaPago)
        Me.Controls.Add(Me.txtConcepto)
        Me.Controls.Add(Me.txtNotas)
        Me.Controls.Add(Me.txtLugarLib)
        Me.Controls.Add(Me.LabelControl25)
        Me.Controls.Add(Me.LabelControl24)
        Me.Controls.Add(Me.txtImpoLetras)
        Me.Controls.Add(Me.txtEmpresa)
        Me.Controls.Add(Me.LabelControl23)
        Me.Controls.Add(Me.LabelControl22)
        Me.Controls.Add(Me.LabelControl21)
        Me.Controls.Add(Me.dtpFecVto)
        Me.Controls.Add(Me.dtpFecLibra)
        Me.Controls.Add(Me.LabelControl20)
        Me.Controls.Add(Me.LabelControl19)
        Me.Controls.Add(Me.txtImporte)
        Me.Controls.Add(Me.LabelControl18)
        Me.Controls.Add(Me.LabelControl17)
        Me.Controls.Add(Me.LabelControl15)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.txtPais)
        Me.Controls.Add(Me.txtProvincia)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.txtPoblacion)
        Me.Controls.Add(Me.txtCodPos)
        Me.Controls.Add(Me.txtDomicilio)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtNif)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.txtCodigo)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl12)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGenRecibos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generador Vencimientos"
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecLibra.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecLibra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecVto.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecVto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpoLetras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLugarLib.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConcepto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormaPago, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMesNcobro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasCobro1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasCobro2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtImporte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFecLibra As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFecVto As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtImpoLetras As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmpresa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLugarLib As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNotas As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtConcepto As DevExpress.XtraEditors.MemoEdit
    Public WithEvents txtPais As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtProvincia As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtNif As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDomicilio As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCodPos As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPoblacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents slueFormaPago As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewFormaPago As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueIdBanco As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewIdBanco As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl56 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl57 As DevExpress.XtraEditors.LabelControl
    Public WithEvents cboMesNcobro As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents txtDiasCobro1 As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDiasCobro2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tnpBarra As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbCrear As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdSalir As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
End Class
