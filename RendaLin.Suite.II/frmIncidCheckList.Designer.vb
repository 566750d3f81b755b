Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmIncidCheckList
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GridIncid = New GridControl()
        Me.GridIncidView = New GridView()
        Me.SuspendLayout()
        Me.GridIncid.MainView = Me.GridIncidView
        Me.GridIncidView.GridControl = Me.GridIncid
        Me.GridIncid.Dock = DockStyle.Fill
        Me.Controls.AddRange(New Control() {Me.GridIncid})
        Me.ClientSize = New Size(760, 460)
        Me.Name = "frmIncidCheckList"
        Me.Text = "INCIDENCIAS DEL CHECK LIST"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents GridIncidView As GridView
    Friend WithEvents GridIncid As GridControl
End Class
