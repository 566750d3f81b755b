Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmGruposRefDocu
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.slueGrupo = New SearchLookUpEdit()
        Me.slueGrupoView = New GridView()
        Me.slueSubGrupo = New SearchLookUpEdit()
        Me.slueSubGrupoView = New GridView()
        Me.lblInfo = New LabelControl()
        Me.btnAceptar = New SimpleButton()
        Me.btnCancelar = New SimpleButton()
        Me.SuspendLayout()
        Me.slueGrupo.Properties.PopupView = Me.slueGrupoView
        Me.slueGrupo.SetBounds(20, 30, 400, 22)
        Me.Controls.Add(New LabelControl With {.Text = "Grupo", .Location = New Point(20, 13)})
        Me.slueSubGrupo.Properties.PopupView = Me.slueSubGrupoView
        Me.slueSubGrupo.SetBounds(20, 80, 400, 22)
        Me.Controls.Add(New LabelControl With {.Text = "SubGrupo", .Location = New Point(20, 63)})
        Me.lblInfo.SetBounds(20, 115, 400, 22)
        Me.btnAceptar.SetBounds(200, 150, 105, 24)
        Me.btnAceptar.Text = "Aceptar"
        Me.btnCancelar.SetBounds(315, 150, 105, 24)
        Me.btnCancelar.Text = "Cancelar"
        Me.Controls.AddRange(New Control() {Me.slueGrupo, Me.slueSubGrupo, Me.lblInfo, Me.btnAceptar, Me.btnCancelar})
        Me.ClientSize = New Size(440, 200)
        Me.Name = "frmGruposRefDocu"
        Me.Text = "GRUPOS DE REFERENCIAS DEL DOCUMENTO"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents slueGrupoView As GridView
    Friend WithEvents slueGrupo As SearchLookUpEdit
    Friend WithEvents slueSubGrupoView As GridView
    Friend WithEvents slueSubGrupo As SearchLookUpEdit
    Friend WithEvents lblInfo As LabelControl
    Friend WithEvents btnAceptar As SimpleButton
    Friend WithEvents btnCancelar As SimpleButton
End Class
