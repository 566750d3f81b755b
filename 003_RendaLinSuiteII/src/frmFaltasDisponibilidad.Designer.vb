<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFaltasDisponibilidad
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
        Me.dtDeFecha = New DevExpress.XtraEditors.DateEdit()
        Me.dtAFecha = New DevExpress.XtraEditors.DateEdit()
        Me.btnFiltrar = New DevExpress.XtraEditors.SimpleButton()
        Me.GridFaltas = New DevExpress.XtraGrid.GridControl()
        Me.GridFaltasView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.dtDeFecha.Name = "dtDeFecha"
        Me.dtDeFecha.SetBounds(10, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "De Fecha", .Location = New System.Drawing.Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtDeFecha)
        Me.dtAFecha.Name = "dtAFecha"
        Me.dtAFecha.SetBounds(130, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "A Fecha", .Location = New System.Drawing.Point(130, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtAFecha)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.SetBounds(250, 29, 100, 24)
        Me.btnFiltrar.Text = "Filtrar"
        Me.pnlFiltro.Controls.Add(Me.btnFiltrar)
        Me.GridFaltas.MainView = Me.GridFaltasView
        Me.GridFaltasView.GridControl = Me.GridFaltas
        Me.GridFaltas.Name = "GridFaltas"
        Me.GridFaltas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridFaltas, Me.pnlFiltro})
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.Name = "frmFaltasDisponibilidad"
        Me.Text = "FALTAS DE DISPONIBILIDAD"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtDeFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtAFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnFiltrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridFaltasView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridFaltas As DevExpress.XtraGrid.GridControl
End Class
