<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSplash
    Inherits DevExpress.XtraSplashScreen.SplashScreen

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblTitulo = New DevExpress.XtraEditors.LabelControl()
        Me.lblCargando = New DevExpress.XtraEditors.LabelControl()
        Me.lblVersion = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        '
        'lblTitulo
        '
        Me.lblTitulo.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitulo.Appearance.Options.UseFont = True
        Me.lblTitulo.Location = New System.Drawing.Point(24, 30)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Text = "RendaLin Suite II"
        '
        'lblCargando
        '
        Me.lblCargando.Location = New System.Drawing.Point(24, 110)
        Me.lblCargando.Name = "lblCargando"
        Me.lblCargando.Text = "Iniciando..."
        '
        'lblVersion
        '
        Me.lblVersion.Location = New System.Drawing.Point(24, 140)
        Me.lblVersion.Name = "lblVersion"
        '
        'frmSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 180)
        Me.Controls.Add(Me.lblTitulo)
        Me.Controls.Add(Me.lblCargando)
        Me.Controls.Add(Me.lblVersion)
        Me.Name = "frmSplash"
        Me.Text = "RendaLin Suite II"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblTitulo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCargando As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblVersion As DevExpress.XtraEditors.LabelControl
End Class
