Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAsignarOperariosEvento
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.CtlAsignarOperarios1 = New ctlAsignarOperarios()
        Me.SuspendLayout()
        Me.CtlAsignarOperarios1.Dock = DockStyle.Fill
        Me.Controls.AddRange(New Control() {Me.CtlAsignarOperarios1})
        Me.ClientSize = New Size(1200, 700)
        Me.Name = "frmAsignarOperariosEvento"
        Me.Text = "HOJAS DE RUTA: ASIGNAR OPERARIOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents CtlAsignarOperarios1 As ctlAsignarOperarios
End Class
