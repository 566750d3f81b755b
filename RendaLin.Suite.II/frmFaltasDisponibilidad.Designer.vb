Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFaltasDisponibilidad
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New PanelControl()
        Me.dtDeFecha = New DateEdit()
        Me.dtAFecha = New DateEdit()
        Me.btnFiltrar = New SimpleButton()
        Me.GridFaltas = New GridControl()
        Me.GridFaltasView = New GridView()
        Me.SuspendLayout()
        Me.pnlFiltro.Dock = DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.dtDeFecha.SetBounds(10, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "De Fecha", .Location = New Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtDeFecha)
        Me.dtAFecha.SetBounds(130, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "A Fecha", .Location = New Point(130, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtAFecha)
        Me.btnFiltrar.SetBounds(250, 29, 100, 24)
        Me.btnFiltrar.Text = "Filtrar"
        Me.pnlFiltro.Controls.Add(Me.btnFiltrar)
        Me.GridFaltas.MainView = Me.GridFaltasView
        Me.GridFaltasView.GridControl = Me.GridFaltas
        Me.GridFaltas.Dock = DockStyle.Fill
        Me.Controls.AddRange(New Control() {Me.GridFaltas, Me.pnlFiltro})
        Me.ClientSize = New Size(900, 560)
        Me.Name = "frmFaltasDisponibilidad"
        Me.Text = "FALTAS DE DISPONIBILIDAD"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As PanelControl
    Friend WithEvents dtDeFecha As DateEdit
    Friend WithEvents dtAFecha As DateEdit
    Friend WithEvents btnFiltrar As SimpleButton
    Friend WithEvents GridFaltasView As GridView
    Friend WithEvents GridFaltas As GridControl
End Class
