<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmUtilBD
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub InitializeComponent()
        Me.memSql = New DevExpress.XtraEditors.MemoEdit()
        Me.btnEjecutar = New DevExpress.XtraEditors.SimpleButton()
        Me.grdResultado = New DevExpress.XtraGrid.GridControl()
        Me.grdResultadoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.memSql.Dock = System.Windows.Forms.DockStyle.Top
        Me.memSql.Height = 120
        Me.memSql.Name = "memSql"
        Me.btnEjecutar.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnEjecutar.Name = "btnEjecutar"
        Me.btnEjecutar.Text = "Ejecutar"
        Me.grdResultado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdResultado.MainView = Me.grdResultadoView
        Me.grdResultado.Name = "grdResultado"
        Me.grdResultadoView.GridControl = Me.grdResultado
        Me.grdResultadoView.Name = "grdResultadoView"
        Me.grdResultadoView.OptionsBehavior.Editable = False
        Me.Controls.Add(Me.grdResultado)
        Me.Controls.Add(Me.btnEjecutar)
        Me.Controls.Add(Me.memSql)
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Name = "frmUtilBD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Utilidades de la Base de Datos"
        Me.ResumeLayout(False)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend WithEvents memSql As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnEjecutar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdResultado As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdResultadoView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
