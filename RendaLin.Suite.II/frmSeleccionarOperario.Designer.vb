Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSeleccionarOperario
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New PanelControl()
        Me.cboTipo = New ComboBoxEdit()
        Me.btnAceptar = New SimpleButton()
        Me.btnCancelar = New SimpleButton()
        Me.GridOperarios = New GridControl()
        Me.GridOperariosView = New GridView()
        Me.SuspendLayout()
        Me.pnlFiltro.Dock = DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.cboTipo.SetBounds(10, 30, 150, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Operarios", .Location = New Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.cboTipo)
        Me.btnAceptar.SetBounds(290, 29, 100, 24)
        Me.btnAceptar.Text = "Aceptar"
        Me.pnlFiltro.Controls.Add(Me.btnAceptar)
        Me.btnCancelar.SetBounds(400, 29, 100, 24)
        Me.btnCancelar.Text = "Cancelar"
        Me.pnlFiltro.Controls.Add(Me.btnCancelar)
        Me.GridOperarios.MainView = Me.GridOperariosView
        Me.GridOperariosView.GridControl = Me.GridOperarios
        Me.GridOperarios.Dock = DockStyle.Fill
        Me.Controls.AddRange(New Control() {Me.GridOperarios, Me.pnlFiltro})
        Me.ClientSize = New Size(520, 520)
        Me.Name = "frmSeleccionarOperario"
        Me.Text = "SELECCIONAR OPERARIO"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As PanelControl
    Friend WithEvents cboTipo As ComboBoxEdit
    Friend WithEvents btnAceptar As SimpleButton
    Friend WithEvents btnCancelar As SimpleButton
    Friend WithEvents GridOperariosView As GridView
    Friend WithEvents GridOperarios As GridControl
End Class
