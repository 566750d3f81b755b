Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTareas
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GridTareas = New GridControl()
        Me.GridTareasView = New GridView()
        Me.pnlNueva = New PanelControl()
        Me.btnRealizada = New SimpleButton()
        Me.chkEnviadas = New CheckEdit()
        Me.slueUsuario = New SearchLookUpEdit()
        Me.slueUsuarioView = New GridView()
        Me.cboPrioridad = New ComboBoxEdit()
        Me.memTarea = New MemoEdit()
        Me.btnEnviar = New SimpleButton()
        Me.SuspendLayout()
        Me.GridTareas.MainView = Me.GridTareasView
        Me.GridTareasView.GridControl = Me.GridTareas
        Me.GridTareas.Dock = DockStyle.Fill
        Me.pnlNueva.Dock = DockStyle.Bottom
        Me.pnlNueva.Height = 150
        Me.btnRealizada.SetBounds(10, 8, 160, 24)
        Me.btnRealizada.Text = "Marcar Realizada"
        Me.pnlNueva.Controls.Add(Me.btnRealizada)
        Me.chkEnviadas.SetBounds(180, 10, 200, 22)
        Me.chkEnviadas.Text = "Ver las tareas que envié"
        Me.pnlNueva.Controls.Add(Me.chkEnviadas)
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.SetBounds(10, 56, 200, 22)
        Me.pnlNueva.Controls.Add(New LabelControl With {.Text = "Para", .Location = New Point(10, 39)})
        Me.pnlNueva.Controls.Add(Me.slueUsuario)
        Me.cboPrioridad.SetBounds(220, 56, 100, 22)
        Me.pnlNueva.Controls.Add(New LabelControl With {.Text = "Prioridad", .Location = New Point(220, 39)})
        Me.pnlNueva.Controls.Add(Me.cboPrioridad)
        Me.memTarea.SetBounds(330, 56, 360, 80)
        Me.pnlNueva.Controls.Add(New LabelControl With {.Text = "Tarea", .Location = New Point(330, 39)})
        Me.pnlNueva.Controls.Add(Me.memTarea)
        Me.btnEnviar.SetBounds(700, 56, 100, 24)
        Me.btnEnviar.Text = "Enviar"
        Me.pnlNueva.Controls.Add(Me.btnEnviar)
        Me.Controls.AddRange(New Control() {Me.GridTareas, Me.pnlNueva})
        Me.ClientSize = New Size(820, 560)
        Me.Name = "frmTareas"
        Me.Text = "TAREAS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents GridTareasView As GridView
    Friend WithEvents GridTareas As GridControl
    Friend WithEvents pnlNueva As PanelControl
    Friend WithEvents btnRealizada As SimpleButton
    Friend WithEvents chkEnviadas As CheckEdit
    Friend WithEvents slueUsuarioView As GridView
    Friend WithEvents slueUsuario As SearchLookUpEdit
    Friend WithEvents cboPrioridad As ComboBoxEdit
    Friend WithEvents memTarea As MemoEdit
    Friend WithEvents btnEnviar As SimpleButton
End Class
