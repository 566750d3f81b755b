<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFusionarPresuCli
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New DevExpress.XtraEditors.PanelControl()
        Me.slueCliente = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueClienteView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnFusionar = New DevExpress.XtraEditors.SimpleButton()
        Me.GridPresupuestos = New DevExpress.XtraGrid.GridControl()
        Me.GridPresupuestosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.slueCliente.Properties.PopupView = Me.slueClienteView
        Me.slueCliente.Name = "slueCliente"
        Me.slueCliente.SetBounds(10, 30, 300, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Cliente", .Location = New System.Drawing.Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.slueCliente)
        Me.btnFusionar.Name = "btnFusionar"
        Me.btnFusionar.SetBounds(320, 29, 160, 24)
        Me.btnFusionar.Text = "Fusionar Marcados"
        Me.pnlFiltro.Controls.Add(Me.btnFusionar)
        Me.GridPresupuestos.MainView = Me.GridPresupuestosView
        Me.GridPresupuestosView.GridControl = Me.GridPresupuestos
        Me.GridPresupuestos.Name = "GridPresupuestos"
        Me.GridPresupuestos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblInfo.Height = 24
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfo.Text = "Las líneas de los marcados pasan al primero marcado (el más antiguo)."
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridPresupuestos, Me.pnlFiltro, Me.lblInfo})
        Me.ClientSize = New System.Drawing.Size(800, 520)
        Me.Name = "frmFusionarPresuCli"
        Me.Text = "FUSIONAR PRESUPUESTOS DE CLIENTES"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueClienteView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueCliente As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents btnFusionar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridPresupuestosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridPresupuestos As DevExpress.XtraGrid.GridControl
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
End Class
