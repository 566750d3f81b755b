Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAlmacen
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New PanelControl()
        Me.slueAlmacen = New SearchLookUpEdit()
        Me.slueAlmacenView = New GridView()
        Me.chkConStock = New CheckEdit()
        Me.btnVer = New SimpleButton()
        Me.GridAlmacen = New GridControl()
        Me.GridAlmacenView = New GridView()
        Me.SuspendLayout()
        Me.pnlFiltro.Dock = DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.slueAlmacen.Properties.PopupView = Me.slueAlmacenView
        Me.slueAlmacen.SetBounds(10, 30, 250, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Almacén", .Location = New Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.slueAlmacen)
        Me.chkConStock.SetBounds(270, 31, 150, 22)
        Me.chkConStock.Text = "Sólo con stock"
        Me.pnlFiltro.Controls.Add(Me.chkConStock)
        Me.btnVer.SetBounds(430, 29, 100, 24)
        Me.btnVer.Text = "Ver"
        Me.pnlFiltro.Controls.Add(Me.btnVer)
        Me.GridAlmacen.MainView = Me.GridAlmacenView
        Me.GridAlmacenView.GridControl = Me.GridAlmacen
        Me.GridAlmacen.Dock = DockStyle.Fill
        Me.Controls.AddRange(New Control() {Me.GridAlmacen, Me.pnlFiltro})
        Me.ClientSize = New Size(1000, 600)
        Me.Name = "frmAlmacen"
        Me.Text = "ALMACÉN DE ARTÍCULOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As PanelControl
    Friend WithEvents slueAlmacenView As GridView
    Friend WithEvents slueAlmacen As SearchLookUpEdit
    Friend WithEvents chkConStock As CheckEdit
    Friend WithEvents btnVer As SimpleButton
    Friend WithEvents GridAlmacenView As GridView
    Friend WithEvents GridAlmacen As GridControl
End Class
