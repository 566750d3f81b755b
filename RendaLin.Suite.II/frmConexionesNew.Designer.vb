<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConexionesNew
    Inherits DevExpress.DXperience.Demos.TutorialControlBase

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConexionesNew))
        Me.svgImages = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.htmlTemplateForm = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIDcon = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cboEmpresas = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.cboBDName = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboServer = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.tePassword = New DevExpress.XtraEditors.TextEdit()
        Me.teLogin = New DevExpress.XtraEditors.TextEdit()
        Me.rgSqlConnect = New DevExpress.XtraEditors.RadioGroup()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.htmlTemplateForm.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDcon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmpresas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBDName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tePassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teLogin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgSqlConnect.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'svgImages
        '
        Me.svgImages.Add("Back", CType(resources.GetObject("svgImages.Back"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Close", CType(resources.GetObject("svgImages.Close"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Forward", CType(resources.GetObject("svgImages.Forward"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Info", CType(resources.GetObject("svgImages.Info"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Search", CType(resources.GetObject("svgImages.Search"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("User", CType(resources.GetObject("svgImages.User"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Add", CType(resources.GetObject("svgImages.Add"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Logo", CType(resources.GetObject("svgImages.Logo"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("list", "image://svgimages/outlook inspired/list.svg")
        Me.svgImages.Add("text", "image://svgimages/dashboards/gaugestylefullcircular.svg")
        Me.svgImages.Add("ok", "image://svgimages/business objects/bo_validation.svg")
        Me.svgImages.Add("del", "image://svgimages/diagramicons/del.svg")
        Me.svgImages.Add("cut", "image://svgimages/outlook inspired/cut.svg")
        Me.svgImages.Add("newd", "image://svgimages/snap/newdatasource.svg")
        Me.svgImages.Add("paste", "image://svgimages/edit/paste.svg")
        '
        'htmlTemplateForm
        '
        Me.htmlTemplateForm.Controls.Add(Me.PanelControl1)
        Me.htmlTemplateForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.htmlTemplateForm.HtmlImages = Me.svgImages
        Me.htmlTemplateForm.HtmlTemplate.Styles = resources.GetString("htmlTemplateForm.HtmlTemplate.Styles")
        Me.htmlTemplateForm.HtmlTemplate.Template = resources.GetString("htmlTemplateForm.HtmlTemplate.Template")
        Me.htmlTemplateForm.Location = New System.Drawing.Point(109, 15)
        Me.htmlTemplateForm.Name = "htmlTemplateForm"
        Me.htmlTemplateForm.Size = New System.Drawing.Size(891, 506)
        Me.htmlTemplateForm.TabIndex = 1495
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.TextEdit1)
        Me.PanelControl1.Controls.Add(Me.txtIDcon)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.cboEmpresas)
        Me.PanelControl1.Controls.Add(Me.RefreshButton)
        Me.PanelControl1.Controls.Add(Me.cboBDName)
        Me.PanelControl1.Controls.Add(Me.cboServer)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.LabelControl19)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.tePassword)
        Me.PanelControl1.Controls.Add(Me.teLogin)
        Me.PanelControl1.Controls.Add(Me.rgSqlConnect)
        Me.PanelControl1.Location = New System.Drawing.Point(52, 137)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(716, 241)
        Me.PanelControl1.TabIndex = 116
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(138, 245)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(137, 22)
        Me.TextEdit1.TabIndex = 152
        Me.TextEdit1.Visible = False
        '
        'txtIDcon
        '
        Me.txtIDcon.Location = New System.Drawing.Point(138, 241)
        Me.txtIDcon.Name = "txtIDcon"
        Me.txtIDcon.Size = New System.Drawing.Size(137, 22)
        Me.txtIDcon.TabIndex = 153
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(45, 246)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl7.TabIndex = 150
        Me.LabelControl7.Text = "ID de la Conexión"
        Me.LabelControl7.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(45, 242)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl1.TabIndex = 151
        Me.LabelControl1.Text = "ID de la Conexión"
        '
        'cboEmpresas
        '
        Me.cboEmpresas.Location = New System.Drawing.Point(217, 24)
        Me.cboEmpresas.Name = "cboEmpresas"
        Me.cboEmpresas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmpresas.Properties.Appearance.Options.UseFont = True
        Me.cboEmpresas.Properties.AutoHeight = False
        Me.cboEmpresas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.cboEmpresas.Size = New System.Drawing.Size(337, 23)
        Me.cboEmpresas.TabIndex = 149
        '
        'RefreshButton
        '
        Me.RefreshButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshButton.Appearance.Options.UseFont = True
        Me.RefreshButton.ImageOptions.SvgImage = CType(resources.GetObject("RefreshButton.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.RefreshButton.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.RefreshButton.Location = New System.Drawing.Point(560, 50)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(84, 23)
        Me.RefreshButton.TabIndex = 148
        Me.RefreshButton.Text = "Actualizar"
        '
        'cboBDName
        '
        Me.cboBDName.Location = New System.Drawing.Point(217, 193)
        Me.cboBDName.Name = "cboBDName"
        Me.cboBDName.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBDName.Properties.Appearance.Options.UseFont = True
        Me.cboBDName.Properties.AutoHeight = False
        Me.cboBDName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.cboBDName.Size = New System.Drawing.Size(427, 23)
        Me.cboBDName.TabIndex = 147
        '
        'cboServer
        '
        Me.cboServer.Location = New System.Drawing.Point(217, 50)
        Me.cboServer.Name = "cboServer"
        Me.cboServer.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboServer.Properties.Appearance.Options.UseFont = True
        Me.cboServer.Properties.AutoHeight = False
        Me.cboServer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.cboServer.Size = New System.Drawing.Size(337, 23)
        Me.cboServer.TabIndex = 146
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(134, 23)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(45, 15)
        Me.LabelControl6.TabIndex = 115
        Me.LabelControl6.Text = "Empresa"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(134, 192)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(72, 15)
        Me.LabelControl5.TabIndex = 113
        Me.LabelControl5.Text = "Base de datos"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(134, 166)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(60, 15)
        Me.LabelControl4.TabIndex = 112
        Me.LabelControl4.Text = "Contraseña"
        '
        'LabelControl19
        '
        Me.LabelControl19.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Appearance.Options.UseTextOptions = True
        Me.LabelControl19.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl19.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl19.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl19.Location = New System.Drawing.Point(138, 78)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(73, 30)
        Me.LabelControl19.TabIndex = 111
        Me.LabelControl19.Text = "Tipo de Autenticación"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(134, 140)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(40, 15)
        Me.LabelControl3.TabIndex = 110
        Me.LabelControl3.Text = "Usuario"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(134, 49)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(43, 15)
        Me.LabelControl2.TabIndex = 109
        Me.LabelControl2.Text = "Servidor"
        '
        'tePassword
        '
        Me.tePassword.Enabled = False
        Me.tePassword.Location = New System.Drawing.Point(217, 167)
        Me.tePassword.Name = "tePassword"
        Me.tePassword.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tePassword.Properties.Appearance.Options.UseFont = True
        Me.tePassword.Properties.AutoHeight = False
        Me.tePassword.Size = New System.Drawing.Size(427, 23)
        Me.tePassword.TabIndex = 108
        '
        'teLogin
        '
        Me.teLogin.Enabled = False
        Me.teLogin.Location = New System.Drawing.Point(217, 141)
        Me.teLogin.Name = "teLogin"
        Me.teLogin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teLogin.Properties.Appearance.Options.UseFont = True
        Me.teLogin.Properties.AutoHeight = False
        Me.teLogin.Size = New System.Drawing.Size(427, 23)
        Me.teLogin.TabIndex = 107
        '
        'rgSqlConnect
        '
        Me.rgSqlConnect.EditValue = True
        Me.rgSqlConnect.Location = New System.Drawing.Point(217, 76)
        Me.rgSqlConnect.Name = "rgSqlConnect"
        Me.rgSqlConnect.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rgSqlConnect.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgSqlConnect.Properties.Appearance.Options.UseBorderColor = True
        Me.rgSqlConnect.Properties.Appearance.Options.UseFont = True
        Me.rgSqlConnect.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgSqlConnect.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Autenticación Windows", True, "Win"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Autenticación SQL Server", True, "Sql")})
        Me.rgSqlConnect.Size = New System.Drawing.Size(394, 59)
        Me.rgSqlConnect.TabIndex = 105
        '
        'frmConexionesNew
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.htmlTemplateForm)
        Me.Name = "frmConexionesNew"
        Me.Size = New System.Drawing.Size(1112, 559)
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.htmlTemplateForm.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDcon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmpresas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBDName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tePassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teLogin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgSqlConnect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents svgImages As DevExpress.Utils.SvgImageCollection
    Friend WithEvents htmlTemplateForm As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cboEmpresas As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboBDName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboServer As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Private WithEvents tePassword As DevExpress.XtraEditors.TextEdit
    Private WithEvents teLogin As DevExpress.XtraEditors.TextEdit
    Private WithEvents rgSqlConnect As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIDcon As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
