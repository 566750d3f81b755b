<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalculoDtoBaseImp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalculoDtoBaseImp))
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBI = New DevExpress.XtraEditors.TextEdit()
        Me.txtNuevaBI = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdBaseImpDto = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtBI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNuevaBI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl22.Location = New System.Drawing.Point(40, 71)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(81, 15)
        Me.LabelControl22.TabIndex = 2288
        Me.LabelControl22.Text = "Base Imponible"
        '
        'txtBI
        '
        Me.txtBI.EditValue = ""
        Me.txtBI.Enabled = False
        Me.txtBI.Location = New System.Drawing.Point(164, 66)
        Me.txtBI.Name = "txtBI"
        Me.txtBI.Properties.AccessibleName = "Importe"
        Me.txtBI.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtBI.Properties.Appearance.Options.UseFont = True
        Me.txtBI.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBI.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBI.Properties.AutoHeight = False
        Me.txtBI.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBI.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBI.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtBI.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtBI.Properties.MaskSettings.Set("mask", "c")
        Me.txtBI.Properties.NullText = "0"
        Me.txtBI.Properties.ReadOnly = True
        Me.txtBI.Properties.UseMaskAsDisplayFormat = True
        Me.txtBI.Size = New System.Drawing.Size(99, 26)
        Me.txtBI.TabIndex = 2287
        Me.txtBI.Tag = "numTotalImporte"
        Me.txtBI.ToolTipTitle = "Base Imponible"
        '
        'txtNuevaBI
        '
        Me.txtNuevaBI.EditValue = ""
        Me.txtNuevaBI.Location = New System.Drawing.Point(164, 98)
        Me.txtNuevaBI.Name = "txtNuevaBI"
        Me.txtNuevaBI.Properties.AccessibleName = "Importe"
        Me.txtNuevaBI.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNuevaBI.Properties.Appearance.Options.UseFont = True
        Me.txtNuevaBI.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNuevaBI.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNuevaBI.Properties.AutoHeight = False
        Me.txtNuevaBI.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNuevaBI.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtNuevaBI.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtNuevaBI.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtNuevaBI.Properties.MaskSettings.Set("mask", "c")
        Me.txtNuevaBI.Properties.NullText = "0"
        Me.txtNuevaBI.Properties.UseMaskAsDisplayFormat = True
        Me.txtNuevaBI.Size = New System.Drawing.Size(99, 26)
        Me.txtNuevaBI.TabIndex = 2289
        Me.txtNuevaBI.Tag = "numPortes"
        Me.txtNuevaBI.ToolTipTitle = "Portes"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl14.Location = New System.Drawing.Point(40, 103)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(118, 15)
        Me.LabelControl14.TabIndex = 2290
        Me.LabelControl14.Text = "Nueva Base Imponible"
        '
        'cmdBaseImpDto
        '
        Me.cmdBaseImpDto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdBaseImpDto.Appearance.Options.UseFont = True
        Me.cmdBaseImpDto.ImageOptions.SvgImage = CType(resources.GetObject("cmdBaseImpDto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdBaseImpDto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdBaseImpDto.Location = New System.Drawing.Point(164, 149)
        Me.cmdBaseImpDto.Name = "cmdBaseImpDto"
        Me.cmdBaseImpDto.Size = New System.Drawing.Size(99, 38)
        Me.cmdBaseImpDto.TabIndex = 2291
        Me.cmdBaseImpDto.Text = "Aceptar"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(14, 246)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(41, 15)
        Me.LabelControl1.TabIndex = 2292
        Me.LabelControl1.Text = "*NOTA:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(14, 267)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(306, 42)
        Me.LabelControl2.TabIndex = 2293
        Me.LabelControl2.Text = "No Incluirá los Artículos que Tengan Marcada la Opción ""No Admite Descuento"" en l" & _
    "a Ficha de Artículos"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(12, 315)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(211, 42)
        Me.LabelControl3.TabIndex = 2294
        Me.LabelControl3.Text = "El Resultado de la Base Imponible puede Contener Decimales"
        '
        'frmCalculoDtoBaseImp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(332, 388)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.cmdBaseImpDto)
        Me.Controls.Add(Me.txtNuevaBI)
        Me.Controls.Add(Me.LabelControl14)
        Me.Controls.Add(Me.txtBI)
        Me.Controls.Add(Me.LabelControl22)
        Me.IconOptions.Icon = CType(resources.GetObject("frmCalculoDtoBaseImp.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCalculoDtoBaseImp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcular Descuentos por Linea"
        CType(Me.txtBI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNuevaBI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents txtBI As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtNuevaBI As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdBaseImpDto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
End Class
