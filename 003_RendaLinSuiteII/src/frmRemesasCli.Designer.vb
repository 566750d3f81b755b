<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmRemesasCli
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
        Me.dtHastaVto = New DevExpress.XtraEditors.DateEdit()
        Me.slueBanco = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueBancoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFechaRemesa = New DevExpress.XtraEditors.DateEdit()
        Me.btnPendientes = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCrearRemesa = New DevExpress.XtraEditors.SimpleButton()
        Me.slueRemesa = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueRemesaView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.GridRecibos = New DevExpress.XtraGrid.GridControl()
        Me.GridRecibosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltro.Height = 110
        Me.dtHastaVto.Name = "dtHastaVto"
        Me.dtHastaVto.SetBounds(10, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Vencimientos hasta", .Location = New System.Drawing.Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtHastaVto)
        Me.slueBanco.Properties.PopupView = Me.slueBancoView
        Me.slueBanco.Name = "slueBanco"
        Me.slueBanco.SetBounds(130, 30, 220, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Banco de la Remesa", .Location = New System.Drawing.Point(130, 13)})
        Me.pnlFiltro.Controls.Add(Me.slueBanco)
        Me.dtFechaRemesa.Name = "dtFechaRemesa"
        Me.dtFechaRemesa.SetBounds(360, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Fecha Remesa", .Location = New System.Drawing.Point(360, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtFechaRemesa)
        Me.btnPendientes.Name = "btnPendientes"
        Me.btnPendientes.SetBounds(480, 29, 130, 24)
        Me.btnPendientes.Text = "Recibos Pendientes"
        Me.pnlFiltro.Controls.Add(Me.btnPendientes)
        Me.btnCrearRemesa.Name = "btnCrearRemesa"
        Me.btnCrearRemesa.SetBounds(620, 29, 120, 24)
        Me.btnCrearRemesa.Text = "Crear Remesa"
        Me.pnlFiltro.Controls.Add(Me.btnCrearRemesa)
        Me.slueRemesa.Properties.PopupView = Me.slueRemesaView
        Me.slueRemesa.Name = "slueRemesa"
        Me.slueRemesa.SetBounds(10, 80, 220, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Remesa", .Location = New System.Drawing.Point(10, 63)})
        Me.pnlFiltro.Controls.Add(Me.slueRemesa)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.SetBounds(240, 80, 230, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Buscar", .Location = New System.Drawing.Point(240, 63)})
        Me.pnlFiltro.Controls.Add(Me.scBuscar)
        Me.GridRecibos.MainView = Me.GridRecibosView
        Me.GridRecibosView.GridControl = Me.GridRecibos
        Me.GridRecibos.Name = "GridRecibos"
        Me.GridRecibos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTotal.Height = 24
        Me.lblTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.scBuscar.Client = Me.GridRecibos
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridRecibos, Me.pnlFiltro, Me.lblTotal})
        Me.ClientSize = New System.Drawing.Size(980, 600)
        Me.Name = "frmRemesasCli"
        Me.Text = "REMESAS DE CLIENTES"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtHastaVto As DevExpress.XtraEditors.DateEdit
    Friend WithEvents slueBancoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueBanco As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents dtFechaRemesa As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnPendientes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCrearRemesa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueRemesaView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueRemesa As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents GridRecibosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridRecibos As DevExpress.XtraGrid.GridControl
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
End Class
