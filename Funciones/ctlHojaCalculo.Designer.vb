<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlHojaCalculo
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub InitializeComponent()
        Me.SpreadsheetControl1 = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.SpreadsheetControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpreadsheetControl1.Name = "SpreadsheetControl1"
        Me.btnGuardar.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Text = "Guardar"
        Me.Controls.Add(Me.SpreadsheetControl1)
        Me.Controls.Add(Me.btnGuardar)
        Me.Name = "ctlHojaCalculo"
        Me.Size = New System.Drawing.Size(800, 500)
        Me.ResumeLayout(False)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Public WithEvents SpreadsheetControl1 As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
End Class
