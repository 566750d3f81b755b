Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmIrpfTc1
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GridNominas = New GridControl()
        Me.GridNominasView = New GridView()
        Me.lblTotal = New LabelControl()
        Me.SuspendLayout()
        Me.GridNominas.MainView = Me.GridNominasView
        Me.GridNominasView.GridControl = Me.GridNominas
        Me.GridNominas.Dock = DockStyle.Fill
        Me.lblTotal.Dock = DockStyle.Bottom
        Me.lblTotal.Height = 24
        Me.lblTotal.AutoSizeMode = LabelAutoSizeMode.None
        Me.Controls.AddRange(New Control() {Me.GridNominas, Me.lblTotal})
        Me.ClientSize = New Size(1000, 500)
        Me.Name = "frmIrpfTc1"
        Me.Text = "IRPF Y TC1 DE LOS OPERARIOS DEL EVENTO"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents GridNominasView As GridView
    Friend WithEvents GridNominas As GridControl
    Friend WithEvents lblTotal As LabelControl
End Class
