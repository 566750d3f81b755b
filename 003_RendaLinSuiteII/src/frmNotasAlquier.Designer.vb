<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmNotasAlquier
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GridNotas = New DevExpress.XtraGrid.GridControl()
        Me.GridNotasView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlNueva = New DevExpress.XtraEditors.PanelControl()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.memNota = New DevExpress.XtraEditors.MemoEdit()
        Me.btnAñadir = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEliminar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.GridNotas.MainView = Me.GridNotasView
        Me.GridNotasView.GridControl = Me.GridNotas
        Me.GridNotas.Name = "GridNotas"
        Me.GridNotas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNueva.Name = "pnlNueva"
        Me.pnlNueva.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlNueva.Height = 110
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.SetBounds(10, 24, 110, 22)
        Me.pnlNueva.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Fecha", .Location = New System.Drawing.Point(10, 7)})
        Me.pnlNueva.Controls.Add(Me.dtFecha)
        Me.memNota.Name = "memNota"
        Me.memNota.SetBounds(130, 24, 380, 76)
        Me.pnlNueva.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Nueva Alerta", .Location = New System.Drawing.Point(130, 7)})
        Me.pnlNueva.Controls.Add(Me.memNota)
        Me.btnAñadir.Name = "btnAñadir"
        Me.btnAñadir.SetBounds(520, 24, 120, 24)
        Me.btnAñadir.Text = "Añadir"
        Me.pnlNueva.Controls.Add(Me.btnAñadir)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.SetBounds(520, 56, 120, 24)
        Me.btnEliminar.Text = "Eliminar"
        Me.pnlNueva.Controls.Add(Me.btnEliminar)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridNotas, Me.pnlNueva})
        Me.ClientSize = New System.Drawing.Size(700, 500)
        Me.Name = "frmNotasAlquier"
        Me.Text = "ALERTAS DE ALQUILER"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents GridNotasView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridNotas As DevExpress.XtraGrid.GridControl
    Friend WithEvents pnlNueva As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents memNota As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnAñadir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEliminar As DevExpress.XtraEditors.SimpleButton
End Class
