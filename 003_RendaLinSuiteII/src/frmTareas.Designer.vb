<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTareas
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GridTareas = New DevExpress.XtraGrid.GridControl()
        Me.GridTareasView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlNueva = New DevExpress.XtraEditors.PanelControl()
        Me.btnRealizada = New DevExpress.XtraEditors.SimpleButton()
        Me.chkEnviadas = New DevExpress.XtraEditors.CheckEdit()
        Me.slueUsuario = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cboPrioridad = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.memTarea = New DevExpress.XtraEditors.MemoEdit()
        Me.btnEnviar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.GridTareas.MainView = Me.GridTareasView
        Me.GridTareasView.GridControl = Me.GridTareas
        Me.GridTareas.Name = "GridTareas"
        Me.GridTareas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNueva.Name = "pnlNueva"
        Me.pnlNueva.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlNueva.Height = 150
        Me.btnRealizada.Name = "btnRealizada"
        Me.btnRealizada.SetBounds(10, 8, 160, 24)
        Me.btnRealizada.Text = "Marcar Realizada"
        Me.pnlNueva.Controls.Add(Me.btnRealizada)
        Me.chkEnviadas.Name = "chkEnviadas"
        Me.chkEnviadas.SetBounds(180, 10, 200, 22)
        Me.chkEnviadas.Text = "Ver las tareas que envié"
        Me.pnlNueva.Controls.Add(Me.chkEnviadas)
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Name = "slueUsuario"
        Me.slueUsuario.SetBounds(10, 56, 200, 22)
        Me.pnlNueva.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Para", .Location = New System.Drawing.Point(10, 39)})
        Me.pnlNueva.Controls.Add(Me.slueUsuario)
        Me.cboPrioridad.Name = "cboPrioridad"
        Me.cboPrioridad.SetBounds(220, 56, 100, 22)
        Me.pnlNueva.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Prioridad", .Location = New System.Drawing.Point(220, 39)})
        Me.pnlNueva.Controls.Add(Me.cboPrioridad)
        Me.memTarea.Name = "memTarea"
        Me.memTarea.SetBounds(330, 56, 360, 80)
        Me.pnlNueva.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Tarea", .Location = New System.Drawing.Point(330, 39)})
        Me.pnlNueva.Controls.Add(Me.memTarea)
        Me.btnEnviar.Name = "btnEnviar"
        Me.btnEnviar.SetBounds(700, 56, 100, 24)
        Me.btnEnviar.Text = "Enviar"
        Me.pnlNueva.Controls.Add(Me.btnEnviar)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridTareas, Me.pnlNueva})
        Me.ClientSize = New System.Drawing.Size(820, 560)
        Me.Name = "frmTareas"
        Me.Text = "TAREAS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents GridTareasView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridTareas As DevExpress.XtraGrid.GridControl
    Friend WithEvents pnlNueva As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnRealizada As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkEnviadas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueUsuario As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents cboPrioridad As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents memTarea As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnEnviar As DevExpress.XtraEditors.SimpleButton
End Class
