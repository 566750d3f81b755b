Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFusionarPresuCli
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New PanelControl()
        Me.slueCliente = New SearchLookUpEdit()
        Me.slueClienteView = New GridView()
        Me.btnFusionar = New SimpleButton()
        Me.GridPresupuestos = New GridControl()
        Me.GridPresupuestosView = New GridView()
        Me.lblInfo = New LabelControl()
        Me.SuspendLayout()
        Me.pnlFiltro.Dock = DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.slueCliente.Properties.PopupView = Me.slueClienteView
        Me.slueCliente.SetBounds(10, 30, 300, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Cliente", .Location = New Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.slueCliente)
        Me.btnFusionar.SetBounds(320, 29, 160, 24)
        Me.btnFusionar.Text = "Fusionar Marcados"
        Me.pnlFiltro.Controls.Add(Me.btnFusionar)
        Me.GridPresupuestos.MainView = Me.GridPresupuestosView
        Me.GridPresupuestosView.GridControl = Me.GridPresupuestos
        Me.GridPresupuestos.Dock = DockStyle.Fill
        Me.lblInfo.Dock = DockStyle.Bottom
        Me.lblInfo.Height = 24
        Me.lblInfo.AutoSizeMode = LabelAutoSizeMode.None
        Me.lblInfo.Text = "Las líneas de los marcados pasan al primero marcado (el más antiguo)."
        Me.Controls.AddRange(New Control() {Me.GridPresupuestos, Me.pnlFiltro, Me.lblInfo})
        Me.ClientSize = New Size(800, 520)
        Me.Name = "frmFusionarPresuCli"
        Me.Text = "FUSIONAR PRESUPUESTOS DE CLIENTES"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As PanelControl
    Friend WithEvents slueClienteView As GridView
    Friend WithEvents slueCliente As SearchLookUpEdit
    Friend WithEvents btnFusionar As SimpleButton
    Friend WithEvents GridPresupuestosView As GridView
    Friend WithEvents GridPresupuestos As GridControl
    Friend WithEvents lblInfo As LabelControl
End Class
