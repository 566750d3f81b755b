<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConexionNew
    Inherits DevExpress.DXperience.Demos.TutorialControlBase

    'Control reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConexionNew))
        Me.defaultTemplate = New DevExpress.Utils.Html.HtmlTemplate()
        Me.simpleTemplate = New DevExpress.Utils.Html.HtmlTemplate()
        Me.svgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.htmlContentPopup = New DevExpress.XtraEditors.HtmlContentPopup(Me.components)
        Me.txtBaseDatos = New DevExpress.XtraEditors.TextEdit()
        Me.cboOculto = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.htmlTemplateForm = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lblInfoDelegacion = New DevExpress.XtraEditors.LabelControl()
        Me.lblDelegación = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.listBoxControl = New DevExpress.XtraEditors.ListBoxControl()
        Me.HtmlTemplate1 = New DevExpress.Utils.Html.HtmlTemplate()
        Me.pePhoto = New DevExpress.XtraEditors.PictureEdit()
        Me.lblNombreEmpresa = New DevExpress.XtraEditors.LabelControl()
        Me.txtClave = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDepartamento = New DevExpress.XtraEditors.LabelControl()
        Me.lblCategoria = New DevExpress.XtraEditors.LabelControl()
        Me.cboEmpresa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.svgImages = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.TileNavCategory1 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.htmlContentPopup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaseDatos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOculto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.htmlTemplateForm.SuspendLayout()
        CType(Me.listBoxControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pePhoto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClave.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'defaultTemplate
        '
        Me.defaultTemplate.Name = "defaultTemplate"
        Me.defaultTemplate.Styles = "/* empty css for default template */"
        Me.defaultTemplate.Tag = "Default HTML-CSS Template"
        Me.defaultTemplate.Template = resources.GetString("defaultTemplate.Template")
        '
        'simpleTemplate
        '
        Me.simpleTemplate.Name = "simpleTemplate"
        Me.simpleTemplate.Styles = resources.GetString("simpleTemplate.Styles")
        Me.simpleTemplate.Tag = "Custom HTML-CSS Template"
        Me.simpleTemplate.Template = resources.GetString("simpleTemplate.Template")
        '
        'svgImageCollection
        '
        Me.svgImageCollection.Add("about", "image://svgimages/outlook inspired/about.svg")
        Me.svgImageCollection.Add("Beak.Left", CType(resources.GetObject("svgImageCollection.Beak.Left"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("Message", CType(resources.GetObject("svgImageCollection.Message"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("PhoneCall", CType(resources.GetObject("svgImageCollection.PhoneCall"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("VideoCall", CType(resources.GetObject("svgImageCollection.VideoCall"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("Contact", CType(resources.GetObject("svgImageCollection.Contact"), DevExpress.Utils.Svg.SvgImage))
        '
        'htmlContentPopup
        '
        Me.htmlContentPopup.HideOnElementClick = DevExpress.Utils.DefaultBoolean.[True]
        Me.htmlContentPopup.HtmlImages = Me.svgImageCollection
        Me.htmlContentPopup.HtmlTemplate.Styles = resources.GetString("htmlContentPopup.HtmlTemplate.Styles")
        Me.htmlContentPopup.HtmlTemplate.Tag = "Popup Template"
        Me.htmlContentPopup.HtmlTemplate.Template = resources.GetString("htmlContentPopup.HtmlTemplate.Template")
        '
        'txtBaseDatos
        '
        Me.txtBaseDatos.EditValue = ""
        Me.txtBaseDatos.Location = New System.Drawing.Point(928, 285)
        Me.txtBaseDatos.Name = "txtBaseDatos"
        Me.txtBaseDatos.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtBaseDatos.Properties.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.txtBaseDatos.Properties.Appearance.Options.UseBackColor = True
        Me.txtBaseDatos.Properties.Appearance.Options.UseFont = True
        Me.txtBaseDatos.Properties.Appearance.Options.UseForeColor = True
        Me.txtBaseDatos.Properties.ReadOnly = True
        Me.txtBaseDatos.Size = New System.Drawing.Size(128, 22)
        Me.txtBaseDatos.TabIndex = 1486
        Me.txtBaseDatos.Visible = False
        '
        'cboOculto
        '
        Me.cboOculto.EditValue = ""
        Me.cboOculto.Location = New System.Drawing.Point(942, 311)
        Me.cboOculto.Name = "cboOculto"
        Me.cboOculto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOculto.Size = New System.Drawing.Size(93, 22)
        Me.cboOculto.TabIndex = 1492
        '
        'htmlTemplateForm
        '
        Me.htmlTemplateForm.Controls.Add(Me.lblInfoDelegacion)
        Me.htmlTemplateForm.Controls.Add(Me.lblDelegación)
        Me.htmlTemplateForm.Controls.Add(Me.lblInfo)
        Me.htmlTemplateForm.Controls.Add(Me.listBoxControl)
        Me.htmlTemplateForm.Controls.Add(Me.pePhoto)
        Me.htmlTemplateForm.Controls.Add(Me.lblNombreEmpresa)
        Me.htmlTemplateForm.Controls.Add(Me.txtClave)
        Me.htmlTemplateForm.Controls.Add(Me.LabelControl11)
        Me.htmlTemplateForm.Controls.Add(Me.LabelControl9)
        Me.htmlTemplateForm.Controls.Add(Me.lblDepartamento)
        Me.htmlTemplateForm.Controls.Add(Me.lblCategoria)
        Me.htmlTemplateForm.Controls.Add(Me.cboEmpresa)
        Me.htmlTemplateForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.htmlTemplateForm.HtmlImages = Me.svgImages
        Me.htmlTemplateForm.HtmlTemplate.Styles = resources.GetString("htmlTemplateForm.HtmlTemplate.Styles")
        Me.htmlTemplateForm.HtmlTemplate.Template = resources.GetString("htmlTemplateForm.HtmlTemplate.Template")
        Me.htmlTemplateForm.Location = New System.Drawing.Point(19, 3)
        Me.htmlTemplateForm.Name = "htmlTemplateForm"
        Me.htmlTemplateForm.Size = New System.Drawing.Size(788, 601)
        Me.htmlTemplateForm.TabIndex = 1494
        '
        'lblInfoDelegacion
        '
        Me.lblInfoDelegacion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoDelegacion.Appearance.Options.UseFont = True
        Me.lblInfoDelegacion.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoDelegacion.Location = New System.Drawing.Point(587, 327)
        Me.lblInfoDelegacion.Name = "lblInfoDelegacion"
        Me.lblInfoDelegacion.Size = New System.Drawing.Size(125, 19)
        Me.lblInfoDelegacion.TabIndex = 1502
        Me.lblInfoDelegacion.Text = "Delegación"
        '
        'lblDelegación
        '
        Me.lblDelegación.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDelegación.Appearance.Options.UseFont = True
        Me.lblDelegación.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDelegación.Location = New System.Drawing.Point(587, 348)
        Me.lblDelegación.Name = "lblDelegación"
        Me.lblDelegación.Size = New System.Drawing.Size(157, 19)
        Me.lblDelegación.TabIndex = 1501
        '
        'lblInfo
        '
        Me.lblInfo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInfo.Appearance.Options.UseFont = True
        Me.lblInfo.Appearance.Options.UseForeColor = True
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfo.Location = New System.Drawing.Point(52, 448)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(627, 16)
        Me.lblInfo.TabIndex = 1500
        Me.lblInfo.Text = "ADMINISTRADOR"
        Me.lblInfo.Visible = False
        '
        'listBoxControl
        '
        Me.listBoxControl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.listBoxControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.listBoxControl.HtmlImages = Me.svgImageCollection
        Me.listBoxControl.HtmlTemplates.AddRange(New DevExpress.Utils.Html.HtmlTemplate() {Me.HtmlTemplate1})
        Me.listBoxControl.ItemHeight = 72
        Me.listBoxControl.Location = New System.Drawing.Point(52, 81)
        Me.listBoxControl.Name = "listBoxControl"
        Me.listBoxControl.Size = New System.Drawing.Size(465, 361)
        Me.listBoxControl.TabIndex = 1499
        '
        'HtmlTemplate1
        '
        Me.HtmlTemplate1.Name = "HtmlTemplate1"
        Me.HtmlTemplate1.Styles = resources.GetString("HtmlTemplate1.Styles")
        Me.HtmlTemplate1.Template = resources.GetString("HtmlTemplate1.Template")
        '
        'pePhoto
        '
        Me.pePhoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.pePhoto.Location = New System.Drawing.Point(587, 59)
        Me.pePhoto.Name = "pePhoto"
        Me.pePhoto.Properties.AllowFocused = False
        Me.pePhoto.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pePhoto.Properties.Appearance.Options.UseBackColor = True
        Me.pePhoto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pePhoto.Properties.NullText = " "
        Me.pePhoto.Properties.OptionsMask.MaskLayoutMode = DevExpress.XtraEditors.Controls.PictureEditMaskLayoutMode.Stretch
        Me.pePhoto.Properties.OptionsMask.MaskType = DevExpress.XtraEditors.Controls.PictureEditMaskType.None
        Me.pePhoto.Properties.PictureInterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        Me.pePhoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.pePhoto.Size = New System.Drawing.Size(125, 125)
        Me.pePhoto.TabIndex = 1497
        '
        'lblNombreEmpresa
        '
        Me.lblNombreEmpresa.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreEmpresa.Appearance.Options.UseFont = True
        Me.lblNombreEmpresa.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNombreEmpresa.Location = New System.Drawing.Point(52, -10)
        Me.lblNombreEmpresa.Name = "lblNombreEmpresa"
        Me.lblNombreEmpresa.Size = New System.Drawing.Size(738, 40)
        Me.lblNombreEmpresa.TabIndex = 1488
        Me.lblNombreEmpresa.Text = "..."
        '
        'txtClave
        '
        Me.txtClave.EditValue = ""
        Me.txtClave.Location = New System.Drawing.Point(587, 386)
        Me.txtClave.Name = "txtClave"
        Me.txtClave.Properties.AdvancedModeOptions.Label = "Contraseña"
        Me.txtClave.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClave.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtClave.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClave.Properties.Appearance.Options.UseFont = True
        Me.txtClave.Properties.AutoHeight = False
        Me.txtClave.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClave.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtClave.Size = New System.Drawing.Size(125, 56)
        Me.txtClave.TabIndex = 1490
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(587, 269)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(125, 16)
        Me.LabelControl11.TabIndex = 1494
        Me.LabelControl11.Text = "Nivel de Seguridad"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(587, 203)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(125, 19)
        Me.LabelControl9.TabIndex = 1493
        Me.LabelControl9.Text = "Departamento"
        '
        'lblDepartamento
        '
        Me.lblDepartamento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDepartamento.Appearance.Options.UseFont = True
        Me.lblDepartamento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDepartamento.Location = New System.Drawing.Point(587, 224)
        Me.lblDepartamento.Name = "lblDepartamento"
        Me.lblDepartamento.Size = New System.Drawing.Size(125, 19)
        Me.lblDepartamento.TabIndex = 1491
        Me.lblDepartamento.Text = "CONTABILIDAD"
        '
        'lblCategoria
        '
        Me.lblCategoria.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategoria.Appearance.Options.UseFont = True
        Me.lblCategoria.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCategoria.Location = New System.Drawing.Point(587, 291)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(125, 16)
        Me.lblCategoria.TabIndex = 1492
        Me.lblCategoria.Text = "ADMINISTRADOR"
        '
        'cboEmpresa
        '
        Me.cboEmpresa.Location = New System.Drawing.Point(530, 266)
        Me.cboEmpresa.Name = "cboEmpresa"
        Me.cboEmpresa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cboEmpresa.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.cboEmpresa.Properties.Appearance.Options.UseBackColor = True
        Me.cboEmpresa.Properties.Appearance.Options.UseBorderColor = True
        Me.cboEmpresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEmpresa.Size = New System.Drawing.Size(255, 22)
        Me.cboEmpresa.TabIndex = 1498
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
        'TileNavCategory1
        '
        Me.TileNavCategory1.Name = "TileNavCategory1"
        Me.TileNavCategory1.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavPane2
        '
        Me.TileNavPane2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane2.Appearance.Options.UseBackColor = True
        Me.TileNavPane2.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(0, 0)
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(500, 40)
        Me.TileNavPane2.TabIndex = 0
        '
        'frmConexionNew
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cboOculto)
        Me.Controls.Add(Me.txtBaseDatos)
        Me.Controls.Add(Me.htmlTemplateForm)
        Me.Name = "frmConexionNew"
        Me.Size = New System.Drawing.Size(1155, 715)
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.htmlContentPopup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaseDatos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOculto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.htmlTemplateForm.ResumeLayout(False)
        CType(Me.listBoxControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pePhoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents defaultTemplate As DevExpress.Utils.Html.HtmlTemplate
    Private WithEvents simpleTemplate As DevExpress.Utils.Html.HtmlTemplate
    Private WithEvents svgImageCollection As DevExpress.Utils.SvgImageCollection
    Private WithEvents htmlContentPopup As DevExpress.XtraEditors.HtmlContentPopup
    Friend WithEvents txtBaseDatos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboOculto As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents htmlTemplateForm As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents lblNombreEmpresa As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavCategory1 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavPane2 As DevExpress.XtraBars.Navigation.TileNavPane
    Private WithEvents txtClave As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDepartamento As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCategoria As DevExpress.XtraEditors.LabelControl
    Private WithEvents pePhoto As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents cboEmpresa As DevExpress.XtraEditors.ComboBoxEdit
    Private WithEvents listBoxControl As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents HtmlTemplate1 As DevExpress.Utils.Html.HtmlTemplate
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfoDelegacion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDelegación As DevExpress.XtraEditors.LabelControl
    Private WithEvents svgImages As DevExpress.Utils.SvgImageCollection
End Class
