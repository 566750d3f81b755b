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
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.grdGrupos = New DevExpress.XtraGrid.GridControl()
        Me.grdGruposView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdSubGrupos = New DevExpress.XtraGrid.GridControl()
        Me.grdSubGruposView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(12, 12)
        Me.lblInfo.Name = "lblInfo"
        '
        'grdGrupos: grupos de referencia
        '
        Me.grdGrupos.Location = New System.Drawing.Point(12, 36)
        Me.grdGrupos.MainView = Me.grdGruposView
        Me.grdGrupos.Name = "grdGrupos"
        Me.grdGrupos.Size = New System.Drawing.Size(300, 300)
        Me.grdGruposView.GridControl = Me.grdGrupos
        Me.grdGruposView.OptionsBehavior.Editable = False
        Me.grdGruposView.OptionsView.ShowGroupPanel = False
        '
        'grdSubGrupos: subgrupos de referencia
        '
        Me.grdSubGrupos.Location = New System.Drawing.Point(324, 36)
        Me.grdSubGrupos.MainView = Me.grdSubGruposView
        Me.grdSubGrupos.Name = "grdSubGrupos"
        Me.grdSubGrupos.Size = New System.Drawing.Size(300, 300)
        Me.grdSubGruposView.GridControl = Me.grdSubGrupos
        Me.grdSubGruposView.OptionsBehavior.Editable = False
        Me.grdSubGruposView.OptionsView.ShowGroupPanel = False
        '
        'cmdAceptar
        '
        Me.cmdAceptar.Location = New System.Drawing.Point(412, 346)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(100, 28)
        Me.cmdAceptar.Text = "Aceptar"
        '
        'cmdCancelar
        '
        Me.cmdCancelar.Location = New System.Drawing.Point(524, 346)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(100, 28)
        Me.cmdCancelar.Text = "Cancelar"
        '
        'frmGruposRefDocu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(636, 386)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblInfo, Me.grdGrupos, Me.grdSubGrupos, Me.cmdAceptar, Me.cmdCancelar})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmGruposRefDocu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Grupos de Referencia"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdGrupos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdGruposView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdSubGrupos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdSubGruposView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
End Class
