<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSeleccionarOperario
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
        Me.cboTipo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.GridOperarios = New DevExpress.XtraGrid.GridControl()
        Me.GridOperariosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.cboTipo.Name = "cboTipo"
        Me.cboTipo.SetBounds(10, 30, 150, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Operarios", .Location = New System.Drawing.Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.cboTipo)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.SetBounds(290, 29, 100, 24)
        Me.btnAceptar.Text = "Aceptar"
        Me.pnlFiltro.Controls.Add(Me.btnAceptar)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.SetBounds(400, 29, 100, 24)
        Me.btnCancelar.Text = "Cancelar"
        Me.pnlFiltro.Controls.Add(Me.btnCancelar)
        Me.GridOperarios.MainView = Me.GridOperariosView
        Me.GridOperariosView.GridControl = Me.GridOperarios
        Me.GridOperarios.Name = "GridOperarios"
        Me.GridOperarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridOperarios, Me.pnlFiltro})
        Me.ClientSize = New System.Drawing.Size(520, 520)
        Me.Name = "frmSeleccionarOperario"
        Me.Text = "SELECCIONAR OPERARIO"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cboTipo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridOperariosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridOperarios As DevExpress.XtraGrid.GridControl
End Class
