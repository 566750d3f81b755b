Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmConfiUsuarios
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New PanelControl()
        Me.slueUsuario = New SearchLookUpEdit()
        Me.slueUsuarioView = New GridView()
        Me.btnGuardar = New SimpleButton()
        Me.pnlCampos = New FlowLayoutPanel()
        Me.SuspendLayout()
        Me.pnlFiltro.Dock = DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.SetBounds(10, 30, 250, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Usuario", .Location = New Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.slueUsuario)
        Me.btnGuardar.SetBounds(270, 29, 110, 24)
        Me.btnGuardar.Text = "Guardar"
        Me.pnlFiltro.Controls.Add(Me.btnGuardar)
        Me.pnlCampos.Dock = DockStyle.Fill
        Me.pnlCampos.AutoScroll = True
        Me.Controls.AddRange(New Control() {Me.pnlCampos, Me.pnlFiltro})
        Me.ClientSize = New Size(900, 640)
        Me.Name = "frmConfiUsuarios"
        Me.Text = "CONFIGURACIÓN DE USUARIOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As PanelControl
    Friend WithEvents slueUsuarioView As GridView
    Friend WithEvents slueUsuario As SearchLookUpEdit
    Friend WithEvents btnGuardar As SimpleButton
    Friend WithEvents pnlCampos As FlowLayoutPanel
End Class
