<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAvisos
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GridAvisos = New DevExpress.XtraGrid.GridControl()
        Me.GridAvisosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.GridAvisos.MainView = Me.GridAvisosView
        Me.GridAvisosView.GridControl = Me.GridAvisos
        Me.GridAvisos.Name = "GridAvisos"
        Me.GridAvisos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridAvisos})
        Me.ClientSize = New System.Drawing.Size(820, 480)
        Me.Name = "frmAvisos"
        Me.Text = "AVISOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents GridAvisosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridAvisos As DevExpress.XtraGrid.GridControl
End Class
