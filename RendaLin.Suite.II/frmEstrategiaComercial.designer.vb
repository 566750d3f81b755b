<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEstrategiaComercial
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
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.seAño = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.CtlEstrategiaComercial1 = New ctlEstrategiaComercial()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.seAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.seAño)
        Me.PanelControl2.Controls.Add(Me.LabelControl9)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1767, 33)
        Me.PanelControl2.TabIndex = 2287
        '
        'seAño
        '
        Me.seAño.EditValue = New Decimal(New Integer() {2024, 0, 0, 0})
        Me.seAño.Location = New System.Drawing.Point(39, 5)
        Me.seAño.Name = "seAño"
        Me.seAño.Properties.AutoHeight = False
        Me.seAño.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seAño.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.seAño.Properties.MaskSettings.Set("mask", "f0")
        Me.seAño.Size = New System.Drawing.Size(53, 23)
        Me.seAño.TabIndex = 2267
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(11, 9)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(22, 15)
        Me.LabelControl9.TabIndex = 2268
        Me.LabelControl9.Text = "Año"
        '
        'CtlEstrategiaComercial1
        '
        Me.CtlEstrategiaComercial1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlEstrategiaComercial1.Location = New System.Drawing.Point(0, 33)
        Me.CtlEstrategiaComercial1.Name = "CtlEstrategiaComercial1"
        Me.CtlEstrategiaComercial1.Size = New System.Drawing.Size(1767, 948)
        Me.CtlEstrategiaComercial1.TabIndex = 2288
        '
        'frmEstrategiaComercial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1767, 981)
        Me.Controls.Add(Me.CtlEstrategiaComercial1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "frmEstrategiaComercial"
        Me.Text = "Estrategia Comercial"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.seAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents seAño As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CtlEstrategiaComercial1 As ctlEstrategiaComercial
End Class
