<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmGruposRefDocu
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.slueGrupo = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueGrupoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSubGrupo = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueSubGrupoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.btnAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.slueGrupo.Properties.PopupView = Me.slueGrupoView
        Me.slueGrupo.Name = "slueGrupo"
        Me.slueGrupo.SetBounds(20, 30, 400, 22)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Grupo", .Location = New System.Drawing.Point(20, 13)})
        Me.slueSubGrupo.Properties.PopupView = Me.slueSubGrupoView
        Me.slueSubGrupo.Name = "slueSubGrupo"
        Me.slueSubGrupo.SetBounds(20, 80, 400, 22)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "SubGrupo", .Location = New System.Drawing.Point(20, 63)})
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.SetBounds(20, 115, 400, 22)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.SetBounds(200, 150, 105, 24)
        Me.btnAceptar.Text = "Aceptar"
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.SetBounds(315, 150, 105, 24)
        Me.btnCancelar.Text = "Cancelar"
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.slueGrupo, Me.slueSubGrupo, Me.lblInfo, Me.btnAceptar, Me.btnCancelar})
        Me.ClientSize = New System.Drawing.Size(440, 200)
        Me.Name = "frmGruposRefDocu"
        Me.Text = "GRUPOS DE REFERENCIAS DEL DOCUMENTO"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents slueGrupoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueGrupo As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueSubGrupoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueSubGrupo As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelar As DevExpress.XtraEditors.SimpleButton
End Class
