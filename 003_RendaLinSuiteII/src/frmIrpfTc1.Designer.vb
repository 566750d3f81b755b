<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmIrpfTc1
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GridNominas = New DevExpress.XtraGrid.GridControl()
        Me.GridNominasView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me.GridNominas.MainView = Me.GridNominasView
        Me.GridNominasView.GridControl = Me.GridNominas
        Me.GridNominas.Name = "GridNominas"
        Me.GridNominas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTotal.Height = 24
        Me.lblTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridNominas, Me.lblTotal})
        Me.ClientSize = New System.Drawing.Size(1000, 500)
        Me.Name = "frmIrpfTc1"
        Me.Text = "IRPF Y TC1 DE LOS OPERARIOS DEL EVENTO"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents GridNominasView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridNominas As DevExpress.XtraGrid.GridControl
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
End Class
