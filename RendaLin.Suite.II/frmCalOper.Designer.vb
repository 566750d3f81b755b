Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCalOper
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New PanelControl()
        Me.cboMes = New ComboBoxEdit()
        Me.txtAño = New TextEdit()
        Me.chkFreelance = New CheckEdit()
        Me.btnVer = New SimpleButton()
        Me.GridCalendario = New GridControl()
        Me.GridCalendarioView = New GridView()
        Me.SuspendLayout()
        Me.pnlFiltro.Dock = DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.cboMes.SetBounds(10, 30, 120, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Mes", .Location = New Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.cboMes)
        Me.txtAño.SetBounds(140, 30, 70, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Año", .Location = New Point(140, 13)})
        Me.pnlFiltro.Controls.Add(Me.txtAño)
        Me.chkFreelance.SetBounds(220, 31, 130, 22)
        Me.chkFreelance.Text = "Sólo Freelance"
        Me.pnlFiltro.Controls.Add(Me.chkFreelance)
        Me.btnVer.SetBounds(360, 29, 100, 24)
        Me.btnVer.Text = "Ver"
        Me.pnlFiltro.Controls.Add(Me.btnVer)
        Me.GridCalendario.MainView = Me.GridCalendarioView
        Me.GridCalendarioView.GridControl = Me.GridCalendario
        Me.GridCalendario.Dock = DockStyle.Fill
        Me.cboMes.Properties.Items.AddRange(New Object() {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.Controls.AddRange(New Control() {Me.GridCalendario, Me.pnlFiltro})
        Me.ClientSize = New Size(1100, 600)
        Me.Name = "frmCalOper"
        Me.Text = "CALENDARIO DE OPERARIOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As PanelControl
    Public WithEvents cboMes As ComboBoxEdit
    Friend WithEvents txtAño As TextEdit
    Public WithEvents chkFreelance As CheckEdit
    Friend WithEvents btnVer As SimpleButton
    Friend WithEvents GridCalendarioView As GridView
    Friend WithEvents GridCalendario As GridControl
End Class
