<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecodificarRef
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRecodificarRef))
        Me.SpreadsheetControl1 = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.PanelOpciones = New DevExpress.XtraEditors.PanelControl()
        Me.lblNombreVentana = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.aceOpciones = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceRecodificar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceAbrir = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceGuardar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOpciones.SuspendLayout()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SpreadsheetControl1
        '
        Me.SpreadsheetControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpreadsheetControl1.Location = New System.Drawing.Point(195, 76)
        Me.SpreadsheetControl1.Name = "SpreadsheetControl1"
        Me.SpreadsheetControl1.Size = New System.Drawing.Size(1169, 598)
        Me.SpreadsheetControl1.TabIndex = 1608
        Me.SpreadsheetControl1.Text = "Referencias"
        '
        'PanelOpciones
        '
        Me.PanelOpciones.Controls.Add(Me.lblNombreVentana)
        Me.PanelOpciones.Controls.Add(Me.LabelControl44)
        Me.PanelOpciones.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelOpciones.Location = New System.Drawing.Point(175, 0)
        Me.PanelOpciones.Name = "PanelOpciones"
        Me.PanelOpciones.Size = New System.Drawing.Size(1209, 76)
        Me.PanelOpciones.TabIndex = 1610
        '
        'lblNombreVentana
        '
        Me.lblNombreVentana.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblNombreVentana.Appearance.Options.UseFont = True
        Me.lblNombreVentana.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNombreVentana.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblNombreVentana.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNombreVentana.Location = New System.Drawing.Point(2, 2)
        Me.lblNombreVentana.Name = "lblNombreVentana"
        Me.lblNombreVentana.Size = New System.Drawing.Size(1205, 46)
        Me.lblNombreVentana.TabIndex = 1701
        Me.lblNombreVentana.Text = "     RECODIFICAR REFERENCIAS"
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl44.Appearance.Options.UseFont = True
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl44.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl44.Location = New System.Drawing.Point(2, 48)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(1205, 26)
        Me.LabelControl44.TabIndex = 0
        Me.LabelControl44.Text = "         CAMPOS OBLIGATORIOS: A1=Referencia   B1=Referencia Nueva   C1=Código Famili" & _
    "a   D1=Código Subfamilia   E1=Descripción                      NOTA: " & _
    " No se puede Variar el Orden de las Columnas"
        '
        'AccordionControl1
        '
        Me.AccordionControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceOpciones})
        Me.AccordionControl1.ExpandGroupOnHeaderClick = False
        Me.AccordionControl1.ExpandItemOnHeaderClick = False
        Me.AccordionControl1.Location = New System.Drawing.Point(0, 0)
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.OptionsMinimizing.NormalWidth = 180
        Me.AccordionControl1.ScrollBarMode = DevExpress.XtraBars.Navigation.ScrollBarMode.Hidden
        Me.AccordionControl1.ShowGroupExpandButtons = False
        Me.AccordionControl1.ShowItemExpandButtons = False
        Me.AccordionControl1.Size = New System.Drawing.Size(175, 720)
        Me.AccordionControl1.TabIndex = 1655
        '
        'aceOpciones
        '
        Me.aceOpciones.Appearance.Disabled.Options.UseFont = True
        Me.aceOpciones.Appearance.Hovered.Options.UseFont = True
        Me.aceOpciones.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.aceOpciones.Appearance.Normal.ForeColor = System.Drawing.Color.DarkGray
        Me.aceOpciones.Appearance.Normal.Options.UseFont = True
        Me.aceOpciones.Appearance.Normal.Options.UseForeColor = True
        Me.aceOpciones.Appearance.Pressed.Options.UseFont = True
        Me.aceOpciones.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceRecodificar, Me.aceAbrir, Me.aceGuardar})
        Me.aceOpciones.Expanded = True
        Me.aceOpciones.Name = "aceOpciones"
        Me.aceOpciones.Text = "OPCIONES"
        '
        'aceRecodificar
        '
        Me.aceRecodificar.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceRecodificar.Appearance.Default.Options.UseFont = True
        Me.aceRecodificar.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceRecodificar.Appearance.Disabled.Options.UseFont = True
        Me.aceRecodificar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceRecodificar.Appearance.Hovered.Options.UseFont = True
        Me.aceRecodificar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceRecodificar.Appearance.Normal.Options.UseFont = True
        Me.aceRecodificar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceRecodificar.Appearance.Pressed.Options.UseFont = True
        Me.aceRecodificar.ImageOptions.SvgImage = CType(resources.GetObject("aceRecodificar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceRecodificar.Name = "aceRecodificar"
        Me.aceRecodificar.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceRecodificar.Text = "Recodificar"
        Me.aceRecodificar.Visible = False
        '
        'aceAbrir
        '
        Me.aceAbrir.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceAbrir.Appearance.Default.Options.UseFont = True
        Me.aceAbrir.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAbrir.Appearance.Disabled.Options.UseFont = True
        Me.aceAbrir.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAbrir.Appearance.Hovered.Options.UseFont = True
        Me.aceAbrir.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAbrir.Appearance.Normal.Options.UseFont = True
        Me.aceAbrir.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceAbrir.Appearance.Pressed.Options.UseFont = True
        Me.aceAbrir.ImageOptions.SvgImage = CType(resources.GetObject("aceAbrir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceAbrir.Name = "aceAbrir"
        Me.aceAbrir.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceAbrir.Text = "Abrir Excel"
        '
        'aceGuardar
        '
        Me.aceGuardar.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceGuardar.Appearance.Default.Options.UseFont = True
        Me.aceGuardar.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceGuardar.Appearance.Disabled.Options.UseFont = True
        Me.aceGuardar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceGuardar.Appearance.Hovered.Options.UseFont = True
        Me.aceGuardar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceGuardar.Appearance.Normal.Options.UseFont = True
        Me.aceGuardar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceGuardar.Appearance.Pressed.Options.UseFont = True
        Me.aceGuardar.ImageOptions.SvgImage = CType(resources.GetObject("aceGuardar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceGuardar.Name = "aceGuardar"
        Me.aceGuardar.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceGuardar.Text = "Exportar a Excel"
        Me.aceGuardar.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.Location = New System.Drawing.Point(175, 694)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1209, 26)
        Me.LabelControl1.TabIndex = 1656
        Me.LabelControl1.Text = "         NOTA: Todas las Columnas son Obligatorias"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(175, 76)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(20, 598)
        Me.LabelControl5.TabIndex = 1810
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(175, 674)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(1189, 20)
        Me.LabelControl7.TabIndex = 1809
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl8.Location = New System.Drawing.Point(1364, 76)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(20, 618)
        Me.LabelControl8.TabIndex = 1811
        '
        'frmRecodificarRef
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1384, 720)
        Me.Controls.Add(Me.SpreadsheetControl1)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.PanelOpciones)
        Me.Controls.Add(Me.AccordionControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmRecodificarRef.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRecodificarRef"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recodificar Referencias"
        CType(Me.PanelOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOpciones.ResumeLayout(False)
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SpreadsheetControl1 As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents PanelOpciones As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Public WithEvents AccordionControl1 As DevExpress.XtraBars.Navigation.AccordionControl
    Public WithEvents aceOpciones As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceAbrir As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceRecodificar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceGuardar As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents lblNombreVentana As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
End Class
