<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCalOper
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New DevExpress.XtraEditors.PanelControl()
        Me.cboMes = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        Me.chkFreelance = New DevExpress.XtraEditors.CheckEdit()
        Me.btnVer = New DevExpress.XtraEditors.SimpleButton()
        Me.GridCalendario = New DevExpress.XtraGrid.GridControl()
        Me.GridCalendarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.cboMes.Name = "cboMes"
        Me.cboMes.SetBounds(10, 30, 120, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Mes", .Location = New System.Drawing.Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.cboMes)
        Me.txtAño.Name = "txtAño"
        Me.txtAño.SetBounds(140, 30, 70, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Año", .Location = New System.Drawing.Point(140, 13)})
        Me.pnlFiltro.Controls.Add(Me.txtAño)
        Me.chkFreelance.Name = "chkFreelance"
        Me.chkFreelance.SetBounds(220, 31, 130, 22)
        Me.chkFreelance.Text = "Sólo Freelance"
        Me.pnlFiltro.Controls.Add(Me.chkFreelance)
        Me.btnVer.Name = "btnVer"
        Me.btnVer.SetBounds(360, 29, 100, 24)
        Me.btnVer.Text = "Ver"
        Me.pnlFiltro.Controls.Add(Me.btnVer)
        Me.GridCalendario.MainView = Me.GridCalendarioView
        Me.GridCalendarioView.GridControl = Me.GridCalendario
        Me.GridCalendario.Name = "GridCalendario"
        Me.GridCalendario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboMes.Properties.Items.AddRange(New Object() {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridCalendario, Me.pnlFiltro})
        Me.ClientSize = New System.Drawing.Size(1100, 600)
        Me.Name = "frmCalOper"
        Me.Text = "CALENDARIO DE OPERARIOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Public WithEvents cboMes As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtAño As DevExpress.XtraEditors.TextEdit
    Public WithEvents chkFreelance As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnVer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridCalendarioView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridCalendario As DevExpress.XtraGrid.GridControl
End Class
