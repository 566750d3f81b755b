<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MainWindow
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents picFirma As PictureBox
    Friend WithEvents cmdBorrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton

    Private Sub InitializeComponent()
        Me.picFirma = New PictureBox() With {.Name = "picFirma", .Location = New Point(12, 12), .Size = New Size(560, 240), .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle, .Cursor = Cursors.Cross}
        Me.cmdBorrar = New DevExpress.XtraEditors.SimpleButton() With {.Name = "cmdBorrar", .Text = "Borrar", .Location = New Point(12, 262), .Size = New Size(100, 30)}
        Me.cmdAceptar = New DevExpress.XtraEditors.SimpleButton() With {.Name = "cmdAceptar", .Text = "Aceptar", .Location = New Point(366, 262), .Size = New Size(100, 30)}
        Me.cmdCancelar = New DevExpress.XtraEditors.SimpleButton() With {.Name = "cmdCancelar", .Text = "Cancelar", .Location = New Point(472, 262), .Size = New Size(100, 30), .DialogResult = DialogResult.Cancel}
        Me.ClientSize = New Size(584, 304)
        Me.Controls.AddRange({Me.picFirma, Me.cmdBorrar, Me.cmdAceptar, Me.cmdCancelar})
        Me.CancelButton = Me.cmdCancelar
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Name = "MainWindow"
        Me.Text = "Firma del Documento"
    End Sub

End Class
