Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAvisos
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GridAvisos = New GridControl()
        Me.GridAvisosView = New GridView()
        Me.SuspendLayout()
        Me.GridAvisos.MainView = Me.GridAvisosView
        Me.GridAvisosView.GridControl = Me.GridAvisos
        Me.GridAvisos.Dock = DockStyle.Fill
        Me.Controls.AddRange(New Control() {Me.GridAvisos})
        Me.ClientSize = New Size(820, 480)
        Me.Name = "frmAvisos"
        Me.Text = "AVISOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents GridAvisosView As GridView
    Friend WithEvents GridAvisos As GridControl
End Class
