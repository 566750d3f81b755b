<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEliminarClientes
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
        Me.btnBuscar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEliminar = New DevExpress.XtraEditors.SimpleButton()
        Me.GridDatos = New DevExpress.XtraGrid.GridControl()
        Me.GridDatosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltro.Height = 44
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.SetBounds(10, 10, 170, 24)
        Me.btnBuscar.Text = "Buscar sin Movimientos"
        Me.pnlFiltro.Controls.Add(Me.btnBuscar)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.SetBounds(190, 10, 150, 24)
        Me.btnEliminar.Text = "Eliminar Marcados"
        Me.pnlFiltro.Controls.Add(Me.btnEliminar)
        Me.GridDatos.MainView = Me.GridDatosView
        Me.GridDatosView.GridControl = Me.GridDatos
        Me.GridDatos.Name = "GridDatos"
        Me.GridDatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblInfo.Height = 24
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridDatos, Me.pnlFiltro, Me.lblInfo})
        Me.ClientSize = New System.Drawing.Size(760, 540)
        Me.Name = "frmEliminarClientes"
        Me.Text = "ELIMINAR CLIENTES SIN MOVIMIENTOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnBuscar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEliminar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridDatosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridDatos As DevExpress.XtraGrid.GridControl
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
End Class
