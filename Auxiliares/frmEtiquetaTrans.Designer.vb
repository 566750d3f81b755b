<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEtiquetaTrans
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEtiquetaTrans))
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtInfoDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.slueDomiEnvio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewDomicilio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtAviso = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.lblObservaciones = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEtiquetas = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtKilos = New DevExpress.XtraEditors.TextEdit()
        Me.txtBultos = New DevExpress.XtraEditors.TextEdit()
        Me.cmdImprimir = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodUsuario = New DevExpress.XtraEditors.TextEdit()
        Me.slueFormatos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueFormatosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TextEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumDoc = New DevExpress.XtraEditors.TextEdit()
        Me.slueTransportista = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTransportista = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtPais = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvincia = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacion = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodPos = New DevExpress.XtraEditors.TextEdit()
        Me.txtDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.txtNif = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cboPortes = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtAviso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtEtiquetas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKilos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBultos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTransportista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTransportista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPortes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.LabelControl20)
        Me.PanelControl3.Controls.Add(Me.txtInfoDomicilio)
        Me.PanelControl3.Controls.Add(Me.slueDomiEnvio)
        Me.PanelControl3.Controls.Add(Me.PanelControl1)
        Me.PanelControl3.Controls.Add(Me.LabelControl11)
        Me.PanelControl3.Controls.Add(Me.LabelControl30)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(27, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(868, 581)
        Me.PanelControl3.TabIndex = 1751
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl20.Location = New System.Drawing.Point(57, 42)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(756, 29)
        Me.LabelControl20.TabIndex = 1797
        Me.LabelControl20.Text = "     DOMICILIOS DE ENVÍO"
        '
        'txtInfoDomicilio
        '
        Me.txtInfoDomicilio.EditValue = ""
        Me.txtInfoDomicilio.EnterMoveNextControl = True
        Me.txtInfoDomicilio.Location = New System.Drawing.Point(57, 72)
        Me.txtInfoDomicilio.Name = "txtInfoDomicilio"
        Me.txtInfoDomicilio.Properties.AccessibleDescription = "BORRAR TEXTO"
        Me.txtInfoDomicilio.Properties.AccessibleName = ""
        Me.txtInfoDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtInfoDomicilio.Properties.AutoHeight = False
        Me.txtInfoDomicilio.Size = New System.Drawing.Size(756, 27)
        Me.txtInfoDomicilio.TabIndex = 1796
        Me.txtInfoDomicilio.Tag = ""
        '
        'slueDomiEnvio
        '
        Me.slueDomiEnvio.EditValue = ""
        Me.slueDomiEnvio.Location = New System.Drawing.Point(27, 72)
        Me.slueDomiEnvio.Name = "slueDomiEnvio"
        Me.slueDomiEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueDomiEnvio.Properties.Appearance.Options.UseFont = True
        Me.slueDomiEnvio.Properties.AutoHeight = False
        Me.slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueDomiEnvio.Properties.NullText = ""
        Me.slueDomiEnvio.Properties.PopupView = Me.slueViewDomicilio
        Me.slueDomiEnvio.Size = New System.Drawing.Size(23, 27)
        Me.slueDomiEnvio.TabIndex = 1795
        Me.slueDomiEnvio.Tag = ""
        Me.slueDomiEnvio.ToolTipTitle = "Código Domicílio"
        '
        'slueViewDomicilio
        '
        Me.slueViewDomicilio.DetailHeight = 404
        Me.slueViewDomicilio.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewDomicilio.Name = "slueViewDomicilio"
        Me.slueViewDomicilio.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewDomicilio.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewDomicilio.OptionsView.ShowGroupPanel = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.txtAviso)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.memObservaciones)
        Me.PanelControl1.Controls.Add(Me.txtNombre)
        Me.PanelControl1.Controls.Add(Me.lblObservaciones)
        Me.PanelControl1.Controls.Add(Me.txtCodigo)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.txtCodUsuario)
        Me.PanelControl1.Controls.Add(Me.slueFormatos)
        Me.PanelControl1.Controls.Add(Me.TextEdit12)
        Me.PanelControl1.Controls.Add(Me.txtNumDoc)
        Me.PanelControl1.Controls.Add(Me.slueTransportista)
        Me.PanelControl1.Controls.Add(Me.txtTel)
        Me.PanelControl1.Controls.Add(Me.txtPais)
        Me.PanelControl1.Controls.Add(Me.txtProvincia)
        Me.PanelControl1.Controls.Add(Me.txtPoblacion)
        Me.PanelControl1.Controls.Add(Me.txtCodPos)
        Me.PanelControl1.Controls.Add(Me.txtDomicilio)
        Me.PanelControl1.Controls.Add(Me.txtNif)
        Me.PanelControl1.Controls.Add(Me.LabelControl16)
        Me.PanelControl1.Controls.Add(Me.LabelControl15)
        Me.PanelControl1.Controls.Add(Me.LabelControl14)
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.LabelControl12)
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Controls.Add(Me.LabelControl9)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.cboPortes)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 145)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(868, 435)
        Me.PanelControl1.TabIndex = 1794
        '
        'txtAviso
        '
        Me.txtAviso.Location = New System.Drawing.Point(64, 382)
        Me.txtAviso.Name = "txtAviso"
        Me.txtAviso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAviso.Properties.Appearance.Options.UseFont = True
        Me.txtAviso.Properties.AutoHeight = False
        Me.txtAviso.Size = New System.Drawing.Size(749, 27)
        Me.txtAviso.TabIndex = 1605
        Me.txtAviso.Tag = "strAviso"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(27, 385)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(29, 15)
        Me.LabelControl1.TabIndex = 1604
        Me.LabelControl1.Text = "Aviso"
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(27, 322)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memObservaciones.Size = New System.Drawing.Size(786, 48)
        Me.memObservaciones.TabIndex = 1602
        Me.memObservaciones.Tag = "strObservaciones"
        Me.memObservaciones.ToolTipTitle = "Observaciones del Documento"
        '
        'txtNombre
        '
        Me.txtNombre.Enabled = False
        Me.txtNombre.Location = New System.Drawing.Point(112, 33)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Size = New System.Drawing.Size(516, 27)
        Me.txtNombre.TabIndex = 21
        Me.txtNombre.Tag = "strNombre"
        '
        'lblObservaciones
        '
        Me.lblObservaciones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservaciones.Appearance.Options.UseFont = True
        Me.lblObservaciones.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblObservaciones.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblObservaciones.Location = New System.Drawing.Point(27, 300)
        Me.lblObservaciones.Name = "lblObservaciones"
        Me.lblObservaciones.Size = New System.Drawing.Size(77, 15)
        Me.lblObservaciones.TabIndex = 1603
        Me.lblObservaciones.Tag = ""
        Me.lblObservaciones.Text = "Observaciones"
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = ""
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(27, 33)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(85, 27)
        Me.txtCodigo.TabIndex = 1600
        Me.txtCodigo.Tag = "numCdCliente"
        Me.txtCodigo.ToolTipTitle = "Código"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl17)
        Me.PanelControl2.Controls.Add(Me.LabelControl18)
        Me.PanelControl2.Controls.Add(Me.txtEtiquetas)
        Me.PanelControl2.Controls.Add(Me.LabelControl19)
        Me.PanelControl2.Controls.Add(Me.txtKilos)
        Me.PanelControl2.Controls.Add(Me.txtBultos)
        Me.PanelControl2.Controls.Add(Me.cmdImprimir)
        Me.PanelControl2.Controls.Add(Me.LabelControl22)
        Me.PanelControl2.Location = New System.Drawing.Point(563, 175)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(250, 118)
        Me.PanelControl2.TabIndex = 1596
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(30, 15)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl17.TabIndex = 15
        Me.LabelControl17.Text = "Bultos"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(96, 15)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(25, 15)
        Me.LabelControl18.TabIndex = 16
        Me.LabelControl18.Text = "Kilos"
        '
        'txtEtiquetas
        '
        Me.txtEtiquetas.Location = New System.Drawing.Point(161, 32)
        Me.txtEtiquetas.Name = "txtEtiquetas"
        Me.txtEtiquetas.Properties.AccessibleName = "Entero"
        Me.txtEtiquetas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEtiquetas.Properties.Appearance.Options.UseFont = True
        Me.txtEtiquetas.Properties.AutoHeight = False
        Me.txtEtiquetas.Size = New System.Drawing.Size(58, 27)
        Me.txtEtiquetas.TabIndex = 37
        Me.txtEtiquetas.Tag = "nBulto"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(161, 15)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl19.TabIndex = 17
        Me.LabelControl19.Text = "Etiquetas"
        '
        'txtKilos
        '
        Me.txtKilos.Location = New System.Drawing.Point(96, 32)
        Me.txtKilos.Name = "txtKilos"
        Me.txtKilos.Properties.AccessibleName = "Cantidad"
        Me.txtKilos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKilos.Properties.Appearance.Options.UseFont = True
        Me.txtKilos.Properties.AutoHeight = False
        Me.txtKilos.Size = New System.Drawing.Size(58, 27)
        Me.txtKilos.TabIndex = 36
        Me.txtKilos.Tag = "numKilos"
        '
        'txtBultos
        '
        Me.txtBultos.Location = New System.Drawing.Point(30, 33)
        Me.txtBultos.Name = "txtBultos"
        Me.txtBultos.Properties.AccessibleName = "Entero"
        Me.txtBultos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBultos.Properties.Appearance.Options.UseFont = True
        Me.txtBultos.Properties.AutoHeight = False
        Me.txtBultos.Size = New System.Drawing.Size(58, 27)
        Me.txtBultos.TabIndex = 35
        Me.txtBultos.Tag = "numBultos"
        '
        'cmdImprimir
        '
        Me.cmdImprimir.Appearance.BackColor = System.Drawing.Color.White
        Me.cmdImprimir.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImprimir.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.cmdImprimir.Appearance.Options.UseBackColor = True
        Me.cmdImprimir.Appearance.Options.UseFont = True
        Me.cmdImprimir.Appearance.Options.UseForeColor = True
        Me.cmdImprimir.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdImprimir.ImageOptions.SvgImage = CType(resources.GetObject("cmdImprimir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdImprimir.Location = New System.Drawing.Point(96, 62)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.Size = New System.Drawing.Size(124, 46)
        Me.cmdImprimir.TabIndex = 19
        Me.cmdImprimir.Text = "Imprimir"
        '
        'LabelControl22
        '
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl22.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(246, 114)
        Me.LabelControl22.TabIndex = 1600
        '
        'txtCodUsuario
        '
        Me.txtCodUsuario.Location = New System.Drawing.Point(923, 54)
        Me.txtCodUsuario.Name = "txtCodUsuario"
        Me.txtCodUsuario.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCodUsuario.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCodUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtCodUsuario.Size = New System.Drawing.Size(117, 20)
        Me.txtCodUsuario.TabIndex = 39
        Me.txtCodUsuario.Tag = "strCodUsuario"
        '
        'slueFormatos
        '
        Me.slueFormatos.EditValue = ""
        Me.slueFormatos.EnterMoveNextControl = True
        Me.slueFormatos.Location = New System.Drawing.Point(27, 270)
        Me.slueFormatos.Name = "slueFormatos"
        Me.slueFormatos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFormatos.Properties.Appearance.Options.UseFont = True
        Me.slueFormatos.Properties.AutoHeight = False
        Me.slueFormatos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueFormatos.Properties.NullText = ""
        Me.slueFormatos.Properties.PopupView = Me.slueFormatosView
        Me.slueFormatos.Size = New System.Drawing.Size(440, 27)
        Me.slueFormatos.TabIndex = 34
        Me.slueFormatos.Tag = ""
        Me.slueFormatos.ToolTipTitle = "Código Transportista"
        '
        'slueFormatosView
        '
        Me.slueFormatosView.DetailHeight = 404
        Me.slueFormatosView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueFormatosView.Name = "slueFormatosView"
        Me.slueFormatosView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueFormatosView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueFormatosView.OptionsView.ShowGroupPanel = False
        '
        'TextEdit12
        '
        Me.TextEdit12.Location = New System.Drawing.Point(140, 223)
        Me.TextEdit12.Name = "TextEdit12"
        Me.TextEdit12.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit12.Properties.Appearance.Options.UseFont = True
        Me.TextEdit12.Properties.AutoHeight = False
        Me.TextEdit12.Size = New System.Drawing.Size(224, 27)
        Me.TextEdit12.TabIndex = 32
        '
        'txtNumDoc
        '
        Me.txtNumDoc.Location = New System.Drawing.Point(27, 223)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc.Properties.Appearance.Options.UseFont = True
        Me.txtNumDoc.Properties.AutoHeight = False
        Me.txtNumDoc.Size = New System.Drawing.Size(106, 27)
        Me.txtNumDoc.TabIndex = 31
        Me.txtNumDoc.Tag = "strNumDoc"
        '
        'slueTransportista
        '
        Me.slueTransportista.EditValue = ""
        Me.slueTransportista.EnterMoveNextControl = True
        Me.slueTransportista.Location = New System.Drawing.Point(27, 175)
        Me.slueTransportista.Name = "slueTransportista"
        Me.slueTransportista.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTransportista.Properties.Appearance.Options.UseFont = True
        Me.slueTransportista.Properties.AutoHeight = False
        Me.slueTransportista.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTransportista.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportista.Properties.NullText = ""
        Me.slueTransportista.Properties.PopupView = Me.slueViewTransportista
        Me.slueTransportista.Size = New System.Drawing.Size(440, 27)
        Me.slueTransportista.TabIndex = 30
        Me.slueTransportista.Tag = "numCdTransportista"
        Me.slueTransportista.ToolTipTitle = "Código Transportista"
        '
        'slueViewTransportista
        '
        Me.slueViewTransportista.DetailHeight = 404
        Me.slueViewTransportista.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportista.Name = "slueViewTransportista"
        Me.slueViewTransportista.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportista.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportista.OptionsView.ShowGroupPanel = False
        '
        'txtTel
        '
        Me.txtTel.Enabled = False
        Me.txtTel.Location = New System.Drawing.Point(691, 128)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Properties.Appearance.Options.UseFont = True
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Size = New System.Drawing.Size(119, 27)
        Me.txtTel.TabIndex = 28
        Me.txtTel.Tag = "strTelefo"
        '
        'txtPais
        '
        Me.txtPais.Enabled = False
        Me.txtPais.Location = New System.Drawing.Point(476, 128)
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.Properties.Appearance.Options.UseFont = True
        Me.txtPais.Properties.AutoHeight = False
        Me.txtPais.Size = New System.Drawing.Size(208, 27)
        Me.txtPais.TabIndex = 27
        Me.txtPais.Tag = "strPais"
        '
        'txtProvincia
        '
        Me.txtProvincia.Enabled = False
        Me.txtProvincia.Location = New System.Drawing.Point(27, 128)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Properties.Appearance.Options.UseFont = True
        Me.txtProvincia.Properties.AutoHeight = False
        Me.txtProvincia.Size = New System.Drawing.Size(442, 27)
        Me.txtProvincia.TabIndex = 26
        Me.txtProvincia.Tag = "strProvinc"
        '
        'txtPoblacion
        '
        Me.txtPoblacion.Enabled = False
        Me.txtPoblacion.Location = New System.Drawing.Point(476, 82)
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacion.Properties.AutoHeight = False
        Me.txtPoblacion.Size = New System.Drawing.Size(337, 27)
        Me.txtPoblacion.TabIndex = 25
        Me.txtPoblacion.Tag = "strPoblaci"
        '
        'txtCodPos
        '
        Me.txtCodPos.EditValue = ""
        Me.txtCodPos.Enabled = False
        Me.txtCodPos.Location = New System.Drawing.Point(419, 82)
        Me.txtCodPos.Name = "txtCodPos"
        Me.txtCodPos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPos.Properties.Appearance.Options.UseFont = True
        Me.txtCodPos.Properties.AutoHeight = False
        Me.txtCodPos.Size = New System.Drawing.Size(50, 27)
        Me.txtCodPos.TabIndex = 24
        Me.txtCodPos.Tag = "strCodPos"
        '
        'txtDomicilio
        '
        Me.txtDomicilio.Enabled = False
        Me.txtDomicilio.Location = New System.Drawing.Point(27, 81)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtDomicilio.Properties.AutoHeight = False
        Me.txtDomicilio.Size = New System.Drawing.Size(385, 27)
        Me.txtDomicilio.TabIndex = 23
        Me.txtDomicilio.Tag = "strDomici"
        '
        'txtNif
        '
        Me.txtNif.Enabled = False
        Me.txtNif.Location = New System.Drawing.Point(635, 33)
        Me.txtNif.Name = "txtNif"
        Me.txtNif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNif.Properties.Appearance.Options.UseFont = True
        Me.txtNif.Properties.AutoHeight = False
        Me.txtNif.Size = New System.Drawing.Size(178, 27)
        Me.txtNif.TabIndex = 22
        Me.txtNif.Tag = "strNif"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(27, 253)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(50, 15)
        Me.LabelControl16.TabIndex = 14
        Me.LabelControl16.Text = "Formatos"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(371, 204)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl15.TabIndex = 13
        Me.LabelControl15.Text = "Portes"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(140, 205)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(149, 15)
        Me.LabelControl14.TabIndex = 12
        Me.LabelControl14.Text = "Nº de Albarán de Transporte"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(27, 204)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl13.TabIndex = 11
        Me.LabelControl13.Text = "Nº de Albarán"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(27, 157)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl12.TabIndex = 10
        Me.LabelControl12.Text = "Enviado por:"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(691, 113)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(46, 15)
        Me.LabelControl10.TabIndex = 8
        Me.LabelControl10.Text = "Teléfono"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(476, 113)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(21, 15)
        Me.LabelControl9.TabIndex = 7
        Me.LabelControl9.Text = "País"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(27, 112)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(49, 15)
        Me.LabelControl8.TabIndex = 6
        Me.LabelControl8.Text = "Provincia"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(476, 63)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl7.TabIndex = 5
        Me.LabelControl7.Text = "Población"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(419, 63)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(21, 15)
        Me.LabelControl6.TabIndex = 4
        Me.LabelControl6.Text = "C.P."
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(27, 63)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(51, 15)
        Me.LabelControl5.TabIndex = 3
        Me.LabelControl5.Text = "Domicilio"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(635, 16)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(26, 15)
        Me.LabelControl4.TabIndex = 2
        Me.LabelControl4.Text = "C.I.F."
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(29, 16)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Cliente"
        '
        'cboPortes
        '
        Me.cboPortes.Location = New System.Drawing.Point(371, 223)
        Me.cboPortes.Name = "cboPortes"
        Me.cboPortes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPortes.Properties.Appearance.Options.UseFont = True
        Me.cboPortes.Properties.AutoHeight = False
        Me.cboPortes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPortes.Size = New System.Drawing.Size(96, 27)
        Me.cboPortes.TabIndex = 33
        Me.cboPortes.Tag = "strPortes"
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
        Me.LabelControl11.Location = New System.Drawing.Point(0, 580)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(868, 1)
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
        Me.LabelControl30.Size = New System.Drawing.Size(1902, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(27, 581)
        Me.LabelControl3.TabIndex = 1825
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl21.Appearance.Options.UseBackColor = True
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl21.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl21.Location = New System.Drawing.Point(0, 581)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(895, 27)
        Me.LabelControl21.TabIndex = 1824
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl23.Appearance.Options.UseBackColor = True
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl23.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl23.Location = New System.Drawing.Point(895, 0)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(27, 608)
        Me.LabelControl23.TabIndex = 1826
        '
        'frmEtiquetaTrans
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(922, 608)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl21)
        Me.Controls.Add(Me.LabelControl23)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmEtiquetaTrans.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEtiquetaTrans"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtAviso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.txtEtiquetas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKilos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBultos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTransportista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTransportista, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPortes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtInfoDomicilio As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueDomiEnvio As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewDomicilio As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtAviso As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Public WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblObservaciones As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEtiquetas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtKilos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBultos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdImprimir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodUsuario As DevExpress.XtraEditors.TextEdit
    Friend WithEvents slueFormatos As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueFormatosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TextEdit12 As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtNumDoc As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueTransportista As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTransportista As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtTel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtProvincia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPoblacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCodPos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDomicilio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNif As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboPortes As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
End Class
