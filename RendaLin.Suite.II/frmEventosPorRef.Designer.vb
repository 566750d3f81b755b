Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEventosPorRef
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New PanelControl()
        Me.slueReferencia = New SearchLookUpEdit()
        Me.slueReferenciaView = New GridView()
        Me.dtDeFecha = New DateEdit()
        Me.dtAFecha = New DateEdit()
        Me.btnVer = New SimpleButton()
        Me.GridEventos = New GridControl()
        Me.GridEventosView = New GridView()
        Me.SuspendLayout()
        Me.pnlFiltro.Dock = DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.slueReferencia.Properties.PopupView = Me.slueReferenciaView
        Me.slueReferencia.SetBounds(10, 30, 300, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Referencia", .Location = New Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.slueReferencia)
        Me.dtDeFecha.SetBounds(320, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "De Fecha", .Location = New Point(320, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtDeFecha)
        Me.dtAFecha.SetBounds(440, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "A Fecha", .Location = New Point(440, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtAFecha)
        Me.btnVer.SetBounds(560, 29, 100, 24)
        Me.btnVer.Text = "Ver"
        Me.pnlFiltro.Controls.Add(Me.btnVer)
        Me.GridEventos.MainView = Me.GridEventosView
        Me.GridEventosView.GridControl = Me.GridEventos
        Me.GridEventos.Dock = DockStyle.Fill
        Me.Controls.AddRange(New Control() {Me.GridEventos, Me.pnlFiltro})
        Me.ClientSize = New Size(1000, 600)
        Me.Name = "frmEventosPorRef"
        Me.Text = "EVENTOS POR REFERENCIA"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As PanelControl
    Friend WithEvents slueReferenciaView As GridView
    Friend WithEvents slueReferencia As SearchLookUpEdit
    Friend WithEvents dtDeFecha As DateEdit
    Friend WithEvents dtAFecha As DateEdit
    Friend WithEvents btnVer As SimpleButton
    Friend WithEvents GridEventosView As GridView
    Friend WithEvents GridEventos As GridControl
End Class
