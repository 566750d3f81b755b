<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAlmacen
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
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueAlmacenView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkConStock = New DevExpress.XtraEditors.CheckEdit()
        Me.btnVer = New DevExpress.XtraEditors.SimpleButton()
        Me.GridAlmacen = New DevExpress.XtraGrid.GridControl()
        Me.GridAlmacenView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.slueAlmacen.Properties.PopupView = Me.slueAlmacenView
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.SetBounds(10, 30, 250, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Almacén", .Location = New System.Drawing.Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.slueAlmacen)
        Me.chkConStock.Name = "chkConStock"
        Me.chkConStock.SetBounds(270, 31, 150, 22)
        Me.chkConStock.Text = "Sólo con stock"
        Me.pnlFiltro.Controls.Add(Me.chkConStock)
        Me.btnVer.Name = "btnVer"
        Me.btnVer.SetBounds(430, 29, 100, 24)
        Me.btnVer.Text = "Ver"
        Me.pnlFiltro.Controls.Add(Me.btnVer)
        Me.GridAlmacen.MainView = Me.GridAlmacenView
        Me.GridAlmacenView.GridControl = Me.GridAlmacen
        Me.GridAlmacen.Name = "GridAlmacen"
        Me.GridAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridAlmacen, Me.pnlFiltro})
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Name = "frmAlmacen"
        Me.Text = "ALMACÉN DE ARTÍCULOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueAlmacenView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents chkConStock As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnVer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridAlmacenView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridAlmacen As DevExpress.XtraGrid.GridControl
End Class
