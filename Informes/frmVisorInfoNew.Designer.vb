<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmVisorInfoNew
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.DocumentViewer1 = New DevExpress.XtraPrinting.Preview.DocumentViewer()
        Me.lblFiltro = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        '
        'DocumentViewer1
        '
        Me.DocumentViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentViewer1.Name = "DocumentViewer1"
        Me.DocumentViewer1.TabIndex = 0
        '
        'lblFiltro
        '
        Me.lblFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblFiltro.Name = "lblFiltro"
        Me.lblFiltro.Padding = New System.Windows.Forms.Padding(6)
        Me.lblFiltro.TabIndex = 1
        '
        'frmVisorInfoNew
        '
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.DocumentViewer1)
        Me.Controls.Add(Me.lblFiltro)
        Me.Name = "frmVisorInfoNew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informes y Listados"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents DocumentViewer1 As DevExpress.XtraPrinting.Preview.DocumentViewer
    Friend WithEvents lblFiltro As DevExpress.XtraEditors.LabelControl
End Class
