Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmHojaRutaCRM
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.CtlHojaRutaConResumen1 = New ctlHojaRutaConResumen()
        Me.SuspendLayout()
        Me.CtlHojaRutaConResumen1.Dock = DockStyle.Fill
        Me.Controls.AddRange(New Control() {Me.CtlHojaRutaConResumen1})
        Me.ClientSize = New Size(1040, 600)
        Me.Name = "frmHojaRutaCRM"
        Me.Text = "HOJAS DE RUTA DEL EVENTO"
        Me.ResumeLayout(False)
    End Sub

    Public WithEvents CtlHojaRutaConResumen1 As ctlHojaRutaConResumen
End Class
