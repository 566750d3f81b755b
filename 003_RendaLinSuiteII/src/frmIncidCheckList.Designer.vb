<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmIncidCheckList
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GridIncid = New DevExpress.XtraGrid.GridControl()
        Me.GridIncidView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.GridIncid.MainView = Me.GridIncidView
        Me.GridIncidView.GridControl = Me.GridIncid
        Me.GridIncid.Name = "GridIncid"
        Me.GridIncid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridIncid})
        Me.ClientSize = New System.Drawing.Size(760, 460)
        Me.Name = "frmIncidCheckList"
        Me.Text = "INCIDENCIAS DEL CHECK LIST"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents GridIncidView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridIncid As DevExpress.XtraGrid.GridControl
End Class
