Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFicharNew
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblOperario = New LabelControl()
        Me.lblEstado = New LabelControl()
        Me.memNotas = New MemoEdit()
        Me.btnFichar = New SimpleButton()
        Me.btnCerrar = New SimpleButton()
        Me.SuspendLayout()
        Me.lblOperario.SetBounds(20, 15, 380, 22)
        Me.lblOperario.Font = New Font("Segoe UI", 12.0!, FontStyle.Bold)
        Me.lblEstado.SetBounds(20, 45, 380, 22)
        Me.memNotas.SetBounds(20, 90, 380, 60)
        Me.Controls.Add(New LabelControl With {.Text = "Notas", .Location = New Point(20, 73)})
        Me.btnFichar.SetBounds(20, 165, 180, 24)
        Me.btnFichar.Text = "Fichar"
        Me.btnCerrar.SetBounds(220, 165, 180, 24)
        Me.btnCerrar.Text = "Cerrar"
        Me.Controls.AddRange(New Control() {Me.lblOperario, Me.lblEstado, Me.memNotas, Me.btnFichar, Me.btnCerrar})
        Me.ClientSize = New Size(420, 250)
        Me.Name = "frmFicharNew"
        Me.Text = "FICHAR"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblOperario As LabelControl
    Friend WithEvents lblEstado As LabelControl
    Friend WithEvents memNotas As MemoEdit
    Friend WithEvents btnFichar As SimpleButton
    Friend WithEvents btnCerrar As SimpleButton
End Class
