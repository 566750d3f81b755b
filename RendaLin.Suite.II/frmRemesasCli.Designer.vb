Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmRemesasCli
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New PanelControl()
        Me.dtHastaVto = New DateEdit()
        Me.slueBanco = New SearchLookUpEdit()
        Me.slueBancoView = New GridView()
        Me.dtFechaRemesa = New DateEdit()
        Me.btnPendientes = New SimpleButton()
        Me.btnCrearRemesa = New SimpleButton()
        Me.slueRemesa = New SearchLookUpEdit()
        Me.slueRemesaView = New GridView()
        Me.scBuscar = New SearchControl()
        Me.GridRecibos = New GridControl()
        Me.GridRecibosView = New GridView()
        Me.lblTotal = New LabelControl()
        Me.SuspendLayout()
        Me.pnlFiltro.Dock = DockStyle.Top
        Me.pnlFiltro.Height = 110
        Me.dtHastaVto.SetBounds(10, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Vencimientos hasta", .Location = New Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtHastaVto)
        Me.slueBanco.Properties.PopupView = Me.slueBancoView
        Me.slueBanco.SetBounds(130, 30, 220, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Banco de la Remesa", .Location = New Point(130, 13)})
        Me.pnlFiltro.Controls.Add(Me.slueBanco)
        Me.dtFechaRemesa.SetBounds(360, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Fecha Remesa", .Location = New Point(360, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtFechaRemesa)
        Me.btnPendientes.SetBounds(480, 29, 130, 24)
        Me.btnPendientes.Text = "Recibos Pendientes"
        Me.pnlFiltro.Controls.Add(Me.btnPendientes)
        Me.btnCrearRemesa.SetBounds(620, 29, 120, 24)
        Me.btnCrearRemesa.Text = "Crear Remesa"
        Me.pnlFiltro.Controls.Add(Me.btnCrearRemesa)
        Me.slueRemesa.Properties.PopupView = Me.slueRemesaView
        Me.slueRemesa.SetBounds(10, 80, 220, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Remesa", .Location = New Point(10, 63)})
        Me.pnlFiltro.Controls.Add(Me.slueRemesa)
        Me.scBuscar.SetBounds(240, 80, 230, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Buscar", .Location = New Point(240, 63)})
        Me.pnlFiltro.Controls.Add(Me.scBuscar)
        Me.GridRecibos.MainView = Me.GridRecibosView
        Me.GridRecibosView.GridControl = Me.GridRecibos
        Me.GridRecibos.Dock = DockStyle.Fill
        Me.lblTotal.Dock = DockStyle.Bottom
        Me.lblTotal.Height = 24
        Me.lblTotal.AutoSizeMode = LabelAutoSizeMode.None
        Me.scBuscar.Client = Me.GridRecibos
        Me.Controls.AddRange(New Control() {Me.GridRecibos, Me.pnlFiltro, Me.lblTotal})
        Me.ClientSize = New Size(980, 600)
        Me.Name = "frmRemesasCli"
        Me.Text = "REMESAS DE CLIENTES"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As PanelControl
    Friend WithEvents dtHastaVto As DateEdit
    Friend WithEvents slueBancoView As GridView
    Friend WithEvents slueBanco As SearchLookUpEdit
    Friend WithEvents dtFechaRemesa As DateEdit
    Friend WithEvents btnPendientes As SimpleButton
    Friend WithEvents btnCrearRemesa As SimpleButton
    Friend WithEvents slueRemesaView As GridView
    Friend WithEvents slueRemesa As SearchLookUpEdit
    Public WithEvents scBuscar As SearchControl
    Friend WithEvents GridRecibosView As GridView
    Friend WithEvents GridRecibos As GridControl
    Friend WithEvents lblTotal As LabelControl
End Class
