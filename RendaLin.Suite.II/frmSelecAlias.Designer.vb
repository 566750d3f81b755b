Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSelecAlias
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GridAlias = New GridControl()
        Me.GridAliasView = New GridView()
        Me.pnlBotones = New PanelControl()
        Me.btnAceptar = New SimpleButton()
        Me.btnCancelar = New SimpleButton()
        Me.SuspendLayout()
        Me.GridAlias.MainView = Me.GridAliasView
        Me.GridAliasView.GridControl = Me.GridAlias
        Me.GridAlias.Dock = DockStyle.Fill
        Me.pnlBotones.Dock = DockStyle.Bottom
        Me.pnlBotones.Height = 44
        Me.btnAceptar.SetBounds(330, 10, 105, 24)
        Me.btnAceptar.Text = "Aceptar"
        Me.pnlBotones.Controls.Add(Me.btnAceptar)
        Me.btnCancelar.SetBounds(445, 10, 105, 24)
        Me.btnCancelar.Text = "Cancelar"
        Me.pnlBotones.Controls.Add(Me.btnCancelar)
        Me.Controls.AddRange(New Control() {Me.GridAlias, Me.pnlBotones})
        Me.ClientSize = New Size(560, 400)
        Me.Name = "frmSelecAlias"
        Me.Text = "SELECCIONAR REFERENCIA DEL ALIAS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents GridAliasView As GridView
    Friend WithEvents GridAlias As GridControl
    Friend WithEvents pnlBotones As PanelControl
    Friend WithEvents btnAceptar As SimpleButton
    Friend WithEvents btnCancelar As SimpleButton
End Class
