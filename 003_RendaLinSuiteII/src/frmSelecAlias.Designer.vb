<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSelecAlias
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GridAlias = New DevExpress.XtraGrid.GridControl()
        Me.GridAliasView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlBotones = New DevExpress.XtraEditors.PanelControl()
        Me.btnAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.GridAlias.MainView = Me.GridAliasView
        Me.GridAliasView.GridControl = Me.GridAlias
        Me.GridAlias.Name = "GridAlias"
        Me.GridAlias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBotones.Name = "pnlBotones"
        Me.pnlBotones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBotones.Height = 44
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.SetBounds(330, 10, 105, 24)
        Me.btnAceptar.Text = "Aceptar"
        Me.pnlBotones.Controls.Add(Me.btnAceptar)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.SetBounds(445, 10, 105, 24)
        Me.btnCancelar.Text = "Cancelar"
        Me.pnlBotones.Controls.Add(Me.btnCancelar)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridAlias, Me.pnlBotones})
        Me.ClientSize = New System.Drawing.Size(560, 400)
        Me.Name = "frmSelecAlias"
        Me.Text = "SELECCIONAR REFERENCIA DEL ALIAS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents GridAliasView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridAlias As DevExpress.XtraGrid.GridControl
    Friend WithEvents pnlBotones As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelar As DevExpress.XtraEditors.SimpleButton
End Class
