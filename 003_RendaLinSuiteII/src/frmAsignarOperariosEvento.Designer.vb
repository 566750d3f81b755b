<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAsignarOperariosEvento
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.CtlAsignarOperarios1 = New ctlAsignarOperarios()
        Me.SuspendLayout()
        Me.CtlAsignarOperarios1.Name = "CtlAsignarOperarios1"
        Me.CtlAsignarOperarios1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.CtlAsignarOperarios1})
        Me.ClientSize = New System.Drawing.Size(1200, 700)
        Me.Name = "frmAsignarOperariosEvento"
        Me.Text = "HOJAS DE RUTA: ASIGNAR OPERARIOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents CtlAsignarOperarios1 As ctlAsignarOperarios
End Class
