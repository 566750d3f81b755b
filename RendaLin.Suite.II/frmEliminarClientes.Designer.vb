Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEliminarClientes
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New PanelControl()
        Me.btnBuscar = New SimpleButton()
        Me.btnEliminar = New SimpleButton()
        Me.GridDatos = New GridControl()
        Me.GridDatosView = New GridView()
        Me.lblInfo = New LabelControl()
        Me.SuspendLayout()
        Me.pnlFiltro.Dock = DockStyle.Top
        Me.pnlFiltro.Height = 44
        Me.btnBuscar.SetBounds(10, 10, 170, 24)
        Me.btnBuscar.Text = "Buscar sin Movimientos"
        Me.pnlFiltro.Controls.Add(Me.btnBuscar)
        Me.btnEliminar.SetBounds(190, 10, 150, 24)
        Me.btnEliminar.Text = "Eliminar Marcados"
        Me.pnlFiltro.Controls.Add(Me.btnEliminar)
        Me.GridDatos.MainView = Me.GridDatosView
        Me.GridDatosView.GridControl = Me.GridDatos
        Me.GridDatos.Dock = DockStyle.Fill
        Me.lblInfo.Dock = DockStyle.Bottom
        Me.lblInfo.Height = 24
        Me.lblInfo.AutoSizeMode = LabelAutoSizeMode.None
        Me.Controls.AddRange(New Control() {Me.GridDatos, Me.pnlFiltro, Me.lblInfo})
        Me.ClientSize = New Size(760, 540)
        Me.Name = "frmEliminarClientes"
        Me.Text = "ELIMINAR CLIENTES SIN MOVIMIENTOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As PanelControl
    Friend WithEvents btnBuscar As SimpleButton
    Friend WithEvents btnEliminar As SimpleButton
    Friend WithEvents GridDatosView As GridView
    Friend WithEvents GridDatos As GridControl
    Friend WithEvents lblInfo As LabelControl
End Class
