<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEventosPorRef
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
        Me.slueReferencia = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueReferenciaView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtDeFecha = New DevExpress.XtraEditors.DateEdit()
        Me.dtAFecha = New DevExpress.XtraEditors.DateEdit()
        Me.btnVer = New DevExpress.XtraEditors.SimpleButton()
        Me.GridEventos = New DevExpress.XtraGrid.GridControl()
        Me.GridEventosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.slueReferencia.Properties.PopupView = Me.slueReferenciaView
        Me.slueReferencia.Name = "slueReferencia"
        Me.slueReferencia.SetBounds(10, 30, 300, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Referencia", .Location = New System.Drawing.Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.slueReferencia)
        Me.dtDeFecha.Name = "dtDeFecha"
        Me.dtDeFecha.SetBounds(320, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "De Fecha", .Location = New System.Drawing.Point(320, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtDeFecha)
        Me.dtAFecha.Name = "dtAFecha"
        Me.dtAFecha.SetBounds(440, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "A Fecha", .Location = New System.Drawing.Point(440, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtAFecha)
        Me.btnVer.Name = "btnVer"
        Me.btnVer.SetBounds(560, 29, 100, 24)
        Me.btnVer.Text = "Ver"
        Me.pnlFiltro.Controls.Add(Me.btnVer)
        Me.GridEventos.MainView = Me.GridEventosView
        Me.GridEventosView.GridControl = Me.GridEventos
        Me.GridEventos.Name = "GridEventos"
        Me.GridEventos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridEventos, Me.pnlFiltro})
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Name = "frmEventosPorRef"
        Me.Text = "EVENTOS POR REFERENCIA"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueReferenciaView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueReferencia As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents dtDeFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtAFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnVer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridEventosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridEventos As DevExpress.XtraGrid.GridControl
End Class
