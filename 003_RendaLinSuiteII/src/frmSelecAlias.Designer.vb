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
        Me.grdAlias = New DevExpress.XtraGrid.GridControl()
        Me.grdAliasView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'grdAlias
        '
        Me.grdAlias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAlias.MainView = Me.grdAliasView
        Me.grdAlias.Name = "grdAlias"
        Me.grdAliasView.GridControl = Me.grdAlias
        Me.grdAliasView.OptionsBehavior.Editable = False
        Me.grdAliasView.OptionsView.ShowGroupPanel = False
        '
        'cmdAceptar
        '
        Me.cmdAceptar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(520, 30)
        Me.cmdAceptar.Text = "Aceptar"
        '
        'frmSelecAlias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 320)
        Me.Controls.Add(Me.grdAlias)
        Me.Controls.Add(Me.cmdAceptar)
        Me.Name = "frmSelecAlias"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Seleccione la Referencia"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents grdAlias As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdAliasView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdAceptar As DevExpress.XtraEditors.SimpleButton
End Class
