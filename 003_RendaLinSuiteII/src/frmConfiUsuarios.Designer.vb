<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmConfiUsuarios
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
        Me.slueUsuario = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlCampos = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Name = "slueUsuario"
        Me.slueUsuario.SetBounds(10, 30, 250, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Usuario", .Location = New System.Drawing.Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.slueUsuario)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.SetBounds(270, 29, 110, 24)
        Me.btnGuardar.Text = "Guardar"
        Me.pnlFiltro.Controls.Add(Me.btnGuardar)
        Me.pnlCampos.Name = "pnlCampos"
        Me.pnlCampos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCampos.AutoScroll = True
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pnlCampos, Me.pnlFiltro})
        Me.ClientSize = New System.Drawing.Size(900, 640)
        Me.Name = "frmConfiUsuarios"
        Me.Text = "CONFIGURACIÓN DE USUARIOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueUsuario As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlCampos As System.Windows.Forms.FlowLayoutPanel
End Class
