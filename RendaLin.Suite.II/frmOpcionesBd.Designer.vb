<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpcionesBd
    Inherits DevExpress.DXperience.Demos.TutorialControlBase

    'TutorialControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOpcionesBd))
        Me.svgImages = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.htmlTemplateForm = New DevExpress.XtraEditors.HtmlContentControl()
        Me.cmdServiciosBroker = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdConexiones = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdActuTodaBD = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdActuBD = New DevExpress.XtraEditors.SimpleButton()
        Me.hostPanel = New DevExpress.XtraEditors.XtraUserControl()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.htmlTemplateForm.SuspendLayout()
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
        '
        'htmlTemplateForm
        '
        Me.htmlTemplateForm.Controls.Add(Me.cmdServiciosBroker)
        Me.htmlTemplateForm.Controls.Add(Me.cmdConexiones)
        Me.htmlTemplateForm.Controls.Add(Me.cmdActuTodaBD)
        Me.htmlTemplateForm.Controls.Add(Me.cmdActuBD)
        Me.htmlTemplateForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.htmlTemplateForm.HtmlImages = Me.svgImages
        Me.htmlTemplateForm.HtmlTemplate.Styles = resources.GetString("htmlTemplateForm.HtmlTemplate.Styles")
        Me.htmlTemplateForm.HtmlTemplate.Template = resources.GetString("htmlTemplateForm.HtmlTemplate.Template")
        Me.htmlTemplateForm.Location = New System.Drawing.Point(19, 3)
        Me.htmlTemplateForm.Name = "htmlTemplateForm"
        Me.htmlTemplateForm.Size = New System.Drawing.Size(788, 601)
        Me.htmlTemplateForm.TabIndex = 1494
        '
        'cmdServiciosBroker
        '
        Me.cmdServiciosBroker.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdServiciosBroker.Appearance.Options.UseFont = True
        Me.cmdServiciosBroker.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[Default]
        Me.cmdServiciosBroker.ImageOptions.SvgImage = CType(resources.GetObject("cmdServiciosBroker.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdServiciosBroker.ImageOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.cmdServiciosBroker.Location = New System.Drawing.Point(173, 252)
        Me.cmdServiciosBroker.Name = "cmdServiciosBroker"
        Me.cmdServiciosBroker.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdServiciosBroker.Size = New System.Drawing.Size(450, 50)
        Me.cmdServiciosBroker.TabIndex = 10
        Me.cmdServiciosBroker.Text = "Habilitar Servicios Brokers"
        '
        'cmdConexiones
        '
        Me.cmdConexiones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConexiones.Appearance.Options.UseFont = True
        Me.cmdConexiones.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[Default]
        Me.cmdConexiones.ImageOptions.SvgImage = CType(resources.GetObject("cmdConexiones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdConexiones.ImageOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.cmdConexiones.Location = New System.Drawing.Point(173, 308)
        Me.cmdConexiones.Name = "cmdConexiones"
        Me.cmdConexiones.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdConexiones.Size = New System.Drawing.Size(450, 50)
        Me.cmdConexiones.TabIndex = 9
        Me.cmdConexiones.Text = "Conexiones a Empresas"
        '
        'cmdActuTodaBD
        '
        Me.cmdActuTodaBD.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActuTodaBD.Appearance.Options.UseFont = True
        Me.cmdActuTodaBD.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[Default]
        Me.cmdActuTodaBD.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuTodaBD.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActuTodaBD.ImageOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.cmdActuTodaBD.Location = New System.Drawing.Point(173, 196)
        Me.cmdActuTodaBD.Name = "cmdActuTodaBD"
        Me.cmdActuTodaBD.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdActuTodaBD.Size = New System.Drawing.Size(450, 50)
        Me.cmdActuTodaBD.TabIndex = 8
        Me.cmdActuTodaBD.Text = "Actualizar Todas las Versiones de la Base de Datos"
        '
        'cmdActuBD
        '
        Me.cmdActuBD.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActuBD.Appearance.Options.UseFont = True
        Me.cmdActuBD.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[Default]
        Me.cmdActuBD.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuBD.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActuBD.ImageOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.cmdActuBD.Location = New System.Drawing.Point(173, 140)
        Me.cmdActuBD.Name = "cmdActuBD"
        Me.cmdActuBD.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdActuBD.Size = New System.Drawing.Size(450, 50)
        Me.cmdActuBD.TabIndex = 2
        Me.cmdActuBD.Text = "Actualizar la Última Versión de la Base de Datos"
        '
        'hostPanel
        '
        Me.hostPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.hostPanel.Location = New System.Drawing.Point(0, 0)
        Me.hostPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.hostPanel.Name = "hostPanel"
        Me.hostPanel.Size = New System.Drawing.Size(1155, 715)
        Me.hostPanel.TabIndex = 1495
        Me.hostPanel.TabStop = False
        '
        'frmOpcionesBd
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.htmlTemplateForm)
        Me.Controls.Add(Me.hostPanel)
        Me.Name = "frmOpcionesBd"
        Me.Size = New System.Drawing.Size(1155, 715)
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.htmlTemplateForm.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents svgImages As DevExpress.Utils.SvgImageCollection
    Friend WithEvents htmlTemplateForm As DevExpress.XtraEditors.HtmlContentControl
    Private WithEvents hostPanel As DevExpress.XtraEditors.XtraUserControl
    Friend WithEvents cmdActuBD As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdServiciosBroker As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdConexiones As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdActuTodaBD As DevExpress.XtraEditors.SimpleButton
End Class
