<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFacturasAuto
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
        Me.cboMes = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.txtSerie = New DevExpress.XtraEditors.TextEdit()
        Me.btnCargar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFacturar = New DevExpress.XtraEditors.SimpleButton()
        Me.GridArticulos = New DevExpress.XtraGrid.GridControl()
        Me.GridArticulosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lstProcesos = New DevExpress.XtraEditors.ListBoxControl()
        Me.SuspendLayout()
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.cboMes.Name = "cboMes"
        Me.cboMes.SetBounds(10, 30, 120, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Mes", .Location = New System.Drawing.Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.cboMes)
        Me.txtAño.Name = "txtAño"
        Me.txtAño.SetBounds(140, 30, 80, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Año", .Location = New System.Drawing.Point(140, 13)})
        Me.pnlFiltro.Controls.Add(Me.txtAño)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.SetBounds(230, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Fecha Factura", .Location = New System.Drawing.Point(230, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtFecha)
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.SetBounds(350, 30, 50, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Serie", .Location = New System.Drawing.Point(350, 13)})
        Me.pnlFiltro.Controls.Add(Me.txtSerie)
        Me.btnCargar.Name = "btnCargar"
        Me.btnCargar.SetBounds(410, 29, 100, 24)
        Me.btnCargar.Text = "Cargar"
        Me.pnlFiltro.Controls.Add(Me.btnCargar)
        Me.btnFacturar.Name = "btnFacturar"
        Me.btnFacturar.SetBounds(520, 29, 100, 24)
        Me.btnFacturar.Text = "Facturar"
        Me.pnlFiltro.Controls.Add(Me.btnFacturar)
        Me.GridArticulos.MainView = Me.GridArticulosView
        Me.GridArticulosView.GridControl = Me.GridArticulos
        Me.GridArticulos.Name = "GridArticulos"
        Me.GridArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstProcesos.Name = "lstProcesos"
        Me.lstProcesos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lstProcesos.Height = 90
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridArticulos, Me.pnlFiltro, Me.lstProcesos})
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.Name = "frmFacturasAuto"
        Me.Text = "FACTURACIÓN DE ARTÍCULOS DE CLIENTES"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cboMes As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtAño As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtSerie As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnCargar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFacturar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridArticulosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridArticulos As DevExpress.XtraGrid.GridControl
    Friend WithEvents lstProcesos As DevExpress.XtraEditors.ListBoxControl
End Class
