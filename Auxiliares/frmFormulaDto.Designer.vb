<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFormulaDto
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFormula = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDtoReal = New DevExpress.XtraEditors.TextEdit()
        Me.SuspendLayout()
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Fórmula (ej. 10+5+2)"
        Me.txtFormula.Location = New System.Drawing.Point(12, 30)
        Me.txtFormula.Name = "txtFormula"
        Me.txtFormula.Size = New System.Drawing.Size(200, 22)
        Me.txtFormula.TabIndex = 0
        Me.LabelControl2.Location = New System.Drawing.Point(224, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "% Dto. Real"
        Me.txtDtoReal.Location = New System.Drawing.Point(224, 30)
        Me.txtDtoReal.Name = "txtDtoReal"
        Me.txtDtoReal.Properties.ReadOnly = True
        Me.txtDtoReal.Size = New System.Drawing.Size(90, 22)
        Me.txtDtoReal.TabIndex = 1
        Me.ClientSize = New System.Drawing.Size(326, 66)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtFormula)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtDtoReal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmFormulaDto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fórmula de Descuento"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtFormula As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtDtoReal As DevExpress.XtraEditors.TextEdit
End Class
