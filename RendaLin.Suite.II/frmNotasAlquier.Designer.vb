Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmNotasAlquier
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GridNotas = New GridControl()
        Me.GridNotasView = New GridView()
        Me.pnlNueva = New PanelControl()
        Me.dtFecha = New DateEdit()
        Me.memNota = New MemoEdit()
        Me.btnAñadir = New SimpleButton()
        Me.btnEliminar = New SimpleButton()
        Me.SuspendLayout()
        Me.GridNotas.MainView = Me.GridNotasView
        Me.GridNotasView.GridControl = Me.GridNotas
        Me.GridNotas.Dock = DockStyle.Fill
        Me.pnlNueva.Dock = DockStyle.Bottom
        Me.pnlNueva.Height = 110
        Me.dtFecha.SetBounds(10, 24, 110, 22)
        Me.pnlNueva.Controls.Add(New LabelControl With {.Text = "Fecha", .Location = New Point(10, 7)})
        Me.pnlNueva.Controls.Add(Me.dtFecha)
        Me.memNota.SetBounds(130, 24, 380, 76)
        Me.pnlNueva.Controls.Add(New LabelControl With {.Text = "Nueva Alerta", .Location = New Point(130, 7)})
        Me.pnlNueva.Controls.Add(Me.memNota)
        Me.btnAñadir.SetBounds(520, 24, 120, 24)
        Me.btnAñadir.Text = "Añadir"
        Me.pnlNueva.Controls.Add(Me.btnAñadir)
        Me.btnEliminar.SetBounds(520, 56, 120, 24)
        Me.btnEliminar.Text = "Eliminar"
        Me.pnlNueva.Controls.Add(Me.btnEliminar)
        Me.Controls.AddRange(New Control() {Me.GridNotas, Me.pnlNueva})
        Me.ClientSize = New Size(700, 500)
        Me.Name = "frmNotasAlquier"
        Me.Text = "ALERTAS DE ALQUILER"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents GridNotasView As GridView
    Friend WithEvents GridNotas As GridControl
    Friend WithEvents pnlNueva As PanelControl
    Friend WithEvents dtFecha As DateEdit
    Friend WithEvents memNota As MemoEdit
    Friend WithEvents btnAñadir As SimpleButton
    Friend WithEvents btnEliminar As SimpleButton
End Class
