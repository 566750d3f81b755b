Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmInfoDia
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New PanelControl()
        Me.dtDia = New DateEdit()
        Me.btnVer = New SimpleButton()
        Me.GridInfo = New GridControl()
        Me.GridInfoView = New GridView()
        Me.lblTotales = New LabelControl()
        Me.SuspendLayout()
        Me.pnlFiltro.Dock = DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.dtDia.SetBounds(10, 30, 120, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Día", .Location = New Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtDia)
        Me.btnVer.SetBounds(140, 29, 100, 24)
        Me.btnVer.Text = "Ver"
        Me.pnlFiltro.Controls.Add(Me.btnVer)
        Me.GridInfo.MainView = Me.GridInfoView
        Me.GridInfoView.GridControl = Me.GridInfo
        Me.GridInfo.Dock = DockStyle.Fill
        Me.lblTotales.Dock = DockStyle.Bottom
        Me.lblTotales.Height = 24
        Me.lblTotales.AutoSizeMode = LabelAutoSizeMode.None
        Me.Controls.AddRange(New Control() {Me.GridInfo, Me.pnlFiltro, Me.lblTotales})
        Me.ClientSize = New Size(820, 520)
        Me.Name = "frmInfoDia"
        Me.Text = "INFORMACIÓN DEL DÍA"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As PanelControl
    Friend WithEvents dtDia As DateEdit
    Friend WithEvents btnVer As SimpleButton
    Friend WithEvents GridInfoView As GridView
    Friend WithEvents GridInfo As GridControl
    Friend WithEvents lblTotales As LabelControl
End Class
