Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFacturasAuto
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New PanelControl()
        Me.cboMes = New ComboBoxEdit()
        Me.txtAño = New TextEdit()
        Me.dtFecha = New DateEdit()
        Me.txtSerie = New TextEdit()
        Me.btnCargar = New SimpleButton()
        Me.btnFacturar = New SimpleButton()
        Me.GridArticulos = New GridControl()
        Me.GridArticulosView = New GridView()
        Me.lstProcesos = New ListBoxControl()
        Me.SuspendLayout()
        Me.pnlFiltro.Dock = DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.cboMes.SetBounds(10, 30, 120, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Mes", .Location = New Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.cboMes)
        Me.txtAño.SetBounds(140, 30, 80, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Año", .Location = New Point(140, 13)})
        Me.pnlFiltro.Controls.Add(Me.txtAño)
        Me.dtFecha.SetBounds(230, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Fecha Factura", .Location = New Point(230, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtFecha)
        Me.txtSerie.SetBounds(350, 30, 50, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Serie", .Location = New Point(350, 13)})
        Me.pnlFiltro.Controls.Add(Me.txtSerie)
        Me.btnCargar.SetBounds(410, 29, 100, 24)
        Me.btnCargar.Text = "Cargar"
        Me.pnlFiltro.Controls.Add(Me.btnCargar)
        Me.btnFacturar.SetBounds(520, 29, 100, 24)
        Me.btnFacturar.Text = "Facturar"
        Me.pnlFiltro.Controls.Add(Me.btnFacturar)
        Me.GridArticulos.MainView = Me.GridArticulosView
        Me.GridArticulosView.GridControl = Me.GridArticulos
        Me.GridArticulos.Dock = DockStyle.Fill
        Me.lstProcesos.Dock = DockStyle.Bottom
        Me.lstProcesos.Height = 90
        Me.Controls.AddRange(New Control() {Me.GridArticulos, Me.pnlFiltro, Me.lstProcesos})
        Me.ClientSize = New Size(900, 560)
        Me.Name = "frmFacturasAuto"
        Me.Text = "FACTURACIÓN DE ARTÍCULOS DE CLIENTES"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As PanelControl
    Friend WithEvents cboMes As ComboBoxEdit
    Friend WithEvents txtAño As TextEdit
    Friend WithEvents dtFecha As DateEdit
    Friend WithEvents txtSerie As TextEdit
    Friend WithEvents btnCargar As SimpleButton
    Friend WithEvents btnFacturar As SimpleButton
    Friend WithEvents GridArticulosView As GridView
    Friend WithEvents GridArticulos As GridControl
    Friend WithEvents lstProcesos As ListBoxControl
End Class
