<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFusionarRef
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.slueRefOrigen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewRefOrigen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.slueRefDestino = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewRefDestino = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdFusionar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Referencia a eliminar (origen)"
        Me.slueRefOrigen.Location = New System.Drawing.Point(12, 30)
        Me.slueRefOrigen.Name = "slueRefOrigen"
        Me.slueRefOrigen.Properties.PopupView = Me.slueViewRefOrigen
        Me.slueRefOrigen.Size = New System.Drawing.Size(300, 22)
        Me.slueRefOrigen.TabIndex = 0
        Me.slueViewRefOrigen.Name = "slueViewRefOrigen"
        Me.LabelControl2.Location = New System.Drawing.Point(12, 62)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Referencia que se mantiene (destino)"
        Me.slueRefDestino.Location = New System.Drawing.Point(12, 80)
        Me.slueRefDestino.Name = "slueRefDestino"
        Me.slueRefDestino.Properties.PopupView = Me.slueViewRefDestino
        Me.slueRefDestino.Size = New System.Drawing.Size(300, 22)
        Me.slueRefDestino.TabIndex = 1
        Me.slueViewRefDestino.Name = "slueViewRefDestino"
        Me.cmdFusionar.Location = New System.Drawing.Point(12, 116)
        Me.cmdFusionar.Name = "cmdFusionar"
        Me.cmdFusionar.Size = New System.Drawing.Size(300, 28)
        Me.cmdFusionar.TabIndex = 2
        Me.cmdFusionar.Text = "Fusionar Referencias"
        Me.ClientSize = New System.Drawing.Size(326, 158)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.slueRefOrigen)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.slueRefDestino)
        Me.Controls.Add(Me.cmdFusionar)
        Me.Name = "frmFusionarRef"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fusionar Referencias"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueRefOrigen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewRefOrigen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueRefDestino As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewRefDestino As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdFusionar As DevExpress.XtraEditors.SimpleButton
End Class
