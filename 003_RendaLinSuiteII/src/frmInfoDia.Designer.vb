<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmInfoDia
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
        Me.dtDia = New DevExpress.XtraEditors.DateEdit()
        Me.btnVer = New DevExpress.XtraEditors.SimpleButton()
        Me.GridInfo = New DevExpress.XtraGrid.GridControl()
        Me.GridInfoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblTotales = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.dtDia.Name = "dtDia"
        Me.dtDia.SetBounds(10, 30, 120, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Día", .Location = New System.Drawing.Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtDia)
        Me.btnVer.Name = "btnVer"
        Me.btnVer.SetBounds(140, 29, 100, 24)
        Me.btnVer.Text = "Ver"
        Me.pnlFiltro.Controls.Add(Me.btnVer)
        Me.GridInfo.MainView = Me.GridInfoView
        Me.GridInfoView.GridControl = Me.GridInfo
        Me.GridInfo.Name = "GridInfo"
        Me.GridInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotales.Name = "lblTotales"
        Me.lblTotales.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTotales.Height = 24
        Me.lblTotales.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridInfo, Me.pnlFiltro, Me.lblTotales})
        Me.ClientSize = New System.Drawing.Size(820, 520)
        Me.Name = "frmInfoDia"
        Me.Text = "INFORMACIÓN DEL DÍA"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtDia As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnVer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridInfoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridInfo As DevExpress.XtraGrid.GridControl
    Friend WithEvents lblTotales As DevExpress.XtraEditors.LabelControl
End Class
