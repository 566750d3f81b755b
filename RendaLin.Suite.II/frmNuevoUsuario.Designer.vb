<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNuevoUsuario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNuevoUsuario))
        Me.pcClaveAdmi = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl140 = New DevExpress.XtraEditors.LabelControl()
        Me.txtClaveAdmin = New DevExpress.XtraEditors.TextEdit()
        Me.pcDatosUsu = New DevExpress.XtraEditors.PanelControl()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl63 = New DevExpress.XtraEditors.LabelControl()
        Me.cboCategoria = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cboDepartamento = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtContraUsu = New DevExpress.XtraEditors.TextEdit()
        Me.txtUsuario = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.nbGuardar = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.pcClaveAdmi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcClaveAdmi.SuspendLayout()
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcDatosUsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcDatosUsu.SuspendLayout()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDepartamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContraUsu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pcClaveAdmi
        '
        Me.pcClaveAdmi.Controls.Add(Me.LabelControl140)
        Me.pcClaveAdmi.Controls.Add(Me.txtClaveAdmin)
        Me.pcClaveAdmi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcClaveAdmi.Location = New System.Drawing.Point(20, 0)
        Me.pcClaveAdmi.Name = "pcClaveAdmi"
        Me.pcClaveAdmi.Size = New System.Drawing.Size(508, 333)
        Me.pcClaveAdmi.TabIndex = 0
        '
        'LabelControl140
        '
        Me.LabelControl140.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.LabelControl140.Appearance.Options.UseFont = True
        Me.LabelControl140.Location = New System.Drawing.Point(61, 110)
        Me.LabelControl140.Name = "LabelControl140"
        Me.LabelControl140.Size = New System.Drawing.Size(385, 18)
        Me.LabelControl140.TabIndex = 1748
        Me.LabelControl140.Text = "Introduzca la Contraseña de Administrador y Pulse INTRO:"
        '
        'txtClaveAdmin
        '
        Me.txtClaveAdmin.Location = New System.Drawing.Point(180, 144)
        Me.txtClaveAdmin.Name = "txtClaveAdmin"
        Me.txtClaveAdmin.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClaveAdmin.Size = New System.Drawing.Size(99, 22)
        Me.txtClaveAdmin.TabIndex = 1747
        '
        'pcDatosUsu
        '
        Me.pcDatosUsu.Controls.Add(Me.nbGuardar)
        Me.pcDatosUsu.Controls.Add(Me.slueAlmacen)
        Me.pcDatosUsu.Controls.Add(Me.LabelControl63)
        Me.pcDatosUsu.Controls.Add(Me.cboCategoria)
        Me.pcDatosUsu.Controls.Add(Me.txtCodigo)
        Me.pcDatosUsu.Controls.Add(Me.LabelControl8)
        Me.pcDatosUsu.Controls.Add(Me.LabelControl6)
        Me.pcDatosUsu.Controls.Add(Me.LabelControl5)
        Me.pcDatosUsu.Controls.Add(Me.cboDepartamento)
        Me.pcDatosUsu.Controls.Add(Me.txtContraUsu)
        Me.pcDatosUsu.Controls.Add(Me.txtUsuario)
        Me.pcDatosUsu.Controls.Add(Me.LabelControl4)
        Me.pcDatosUsu.Controls.Add(Me.LabelControl7)
        Me.pcDatosUsu.Location = New System.Drawing.Point(27, 43)
        Me.pcDatosUsu.Name = "pcDatosUsu"
        Me.pcDatosUsu.Size = New System.Drawing.Size(495, 267)
        Me.pcDatosUsu.TabIndex = 1
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(147, 71)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Size = New System.Drawing.Size(235, 23)
        Me.slueAlmacen.TabIndex = 1800
        Me.slueAlmacen.Tag = "numCdAlmacen"
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'LabelControl63
        '
        Me.LabelControl63.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl63.Appearance.Options.UseFont = True
        Me.LabelControl63.Appearance.Options.UseTextOptions = True
        Me.LabelControl63.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl63.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl63.Location = New System.Drawing.Point(20, 67)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(120, 30)
        Me.LabelControl63.TabIndex = 1774
        Me.LabelControl63.Text = "Almacen / Delegación"
        '
        'cboCategoria
        '
        Me.cboCategoria.Location = New System.Drawing.Point(147, 137)
        Me.cboCategoria.Name = "cboCategoria"
        Me.cboCategoria.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboCategoria.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.cboCategoria.Properties.Appearance.Options.UseBorderColor = True
        Me.cboCategoria.Properties.Appearance.Options.UseFont = True
        Me.cboCategoria.Properties.AutoHeight = False
        Me.cboCategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCategoria.Size = New System.Drawing.Size(154, 23)
        Me.cboCategoria.TabIndex = 1773
        Me.cboCategoria.Tag = "Admin"
        '
        'txtCodigo
        '
        Me.txtCodigo.Location = New System.Drawing.Point(147, 5)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(46, 23)
        Me.txtCodigo.TabIndex = 1765
        Me.txtCodigo.Tag = ""
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(20, 141)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(51, 15)
        Me.LabelControl8.TabIndex = 1772
        Me.LabelControl8.Text = "Categoría"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(20, 9)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl6.TabIndex = 1764
        Me.LabelControl6.Text = "Código"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(20, 42)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(87, 15)
        Me.LabelControl5.TabIndex = 1766
        Me.LabelControl5.Text = "Nombre Usuario"
        '
        'cboDepartamento
        '
        Me.cboDepartamento.EditValue = ""
        Me.cboDepartamento.Location = New System.Drawing.Point(147, 104)
        Me.cboDepartamento.Name = "cboDepartamento"
        Me.cboDepartamento.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboDepartamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.cboDepartamento.Properties.Appearance.Options.UseBorderColor = True
        Me.cboDepartamento.Properties.Appearance.Options.UseFont = True
        Me.cboDepartamento.Properties.AutoHeight = False
        Me.cboDepartamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDepartamento.Size = New System.Drawing.Size(154, 23)
        Me.cboDepartamento.TabIndex = 1771
        Me.cboDepartamento.Tag = "Admin"
        '
        'txtContraUsu
        '
        Me.txtContraUsu.Location = New System.Drawing.Point(147, 170)
        Me.txtContraUsu.Name = "txtContraUsu"
        Me.txtContraUsu.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtContraUsu.Properties.Appearance.Options.UseFont = True
        Me.txtContraUsu.Properties.AutoHeight = False
        Me.txtContraUsu.Size = New System.Drawing.Size(67, 23)
        Me.txtContraUsu.TabIndex = 1769
        Me.txtContraUsu.Tag = "Admin"
        '
        'txtUsuario
        '
        Me.txtUsuario.Location = New System.Drawing.Point(147, 38)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtUsuario.Properties.Appearance.Options.UseFont = True
        Me.txtUsuario.Properties.AutoHeight = False
        Me.txtUsuario.Size = New System.Drawing.Size(336, 23)
        Me.txtUsuario.TabIndex = 1767
        Me.txtUsuario.Tag = ""
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(20, 174)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(60, 15)
        Me.LabelControl4.TabIndex = 1768
        Me.LabelControl4.Text = "Contraseña"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(20, 108)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(76, 15)
        Me.LabelControl7.TabIndex = 1770
        Me.LabelControl7.Text = "Departamento"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(20, 333)
        Me.LabelControl1.TabIndex = 1754
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl2.Location = New System.Drawing.Point(0, 333)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(528, 20)
        Me.LabelControl2.TabIndex = 1753
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl3.Location = New System.Drawing.Point(528, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(20, 353)
        Me.LabelControl3.TabIndex = 1755
        '
        'nbGuardar
        '
        Me.nbGuardar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbGuardar.Appearance.Options.UseFont = True
        Me.nbGuardar.ImageOptions.SvgImage = CType(resources.GetObject("nbGuardar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbGuardar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbGuardar.Location = New System.Drawing.Point(331, 207)
        Me.nbGuardar.Name = "nbGuardar"
        Me.nbGuardar.Size = New System.Drawing.Size(108, 41)
        Me.nbGuardar.TabIndex = 1760
        Me.nbGuardar.Text = "Guardar"
        '
        'frmNuevoUsuario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(548, 353)
        Me.Controls.Add(Me.pcClaveAdmi)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.pcDatosUsu)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmNuevoUsuario.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNuevoUsuario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Altas de Usuarios"
        CType(Me.pcClaveAdmi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcClaveAdmi.ResumeLayout(False)
        Me.pcClaveAdmi.PerformLayout()
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcDatosUsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcDatosUsu.ResumeLayout(False)
        Me.pcDatosUsu.PerformLayout()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDepartamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContraUsu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pcClaveAdmi As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pcDatosUsu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl140 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtClaveAdmin As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl63 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCategoria As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboDepartamento As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtContraUsu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtUsuario As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents nbGuardar As DevExpress.XtraEditors.SimpleButton
End Class
