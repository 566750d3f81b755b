<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFicharNew
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblOperario = New DevExpress.XtraEditors.LabelControl()
        Me.lblEstado = New DevExpress.XtraEditors.LabelControl()
        Me.memNotas = New DevExpress.XtraEditors.MemoEdit()
        Me.btnFichar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCerrar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.lblOperario.Name = "lblOperario"
        Me.lblOperario.SetBounds(20, 15, 380, 22)
        Me.lblOperario.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.SetBounds(20, 45, 380, 22)
        Me.memNotas.Name = "memNotas"
        Me.memNotas.SetBounds(20, 90, 380, 60)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Notas", .Location = New System.Drawing.Point(20, 73)})
        Me.btnFichar.Name = "btnFichar"
        Me.btnFichar.SetBounds(20, 165, 180, 24)
        Me.btnFichar.Text = "Fichar"
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.SetBounds(220, 165, 180, 24)
        Me.btnCerrar.Text = "Cerrar"
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblOperario, Me.lblEstado, Me.memNotas, Me.btnFichar, Me.btnCerrar})
        Me.ClientSize = New System.Drawing.Size(420, 250)
        Me.Name = "frmFicharNew"
        Me.Text = "FICHAR"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblOperario As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEstado As DevExpress.XtraEditors.LabelControl
    Friend WithEvents memNotas As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnFichar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCerrar As DevExpress.XtraEditors.SimpleButton
End Class
