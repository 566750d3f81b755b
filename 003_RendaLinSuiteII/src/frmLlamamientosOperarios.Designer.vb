<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmLlamamientosOperarios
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
        Me.dtLlamamiento = New DevExpress.XtraEditors.DateEdit()
        Me.cboTipo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnCrear = New DevExpress.XtraEditors.SimpleButton()
        Me.dtDeFecha = New DevExpress.XtraEditors.DateEdit()
        Me.dtAFecha = New DevExpress.XtraEditors.DateEdit()
        Me.btnVer = New DevExpress.XtraEditors.SimpleButton()
        Me.GridLlamamientos = New DevExpress.XtraGrid.GridControl()
        Me.GridLlamamientosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridOperarios = New DevExpress.XtraGrid.GridControl()
        Me.GridOperariosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.dtLlamamiento.Name = "dtLlamamiento"
        Me.dtLlamamiento.SetBounds(10, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Fecha Llamamiento", .Location = New System.Drawing.Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtLlamamiento)
        Me.cboTipo.Name = "cboTipo"
        Me.cboTipo.SetBounds(130, 30, 120, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Operarios", .Location = New System.Drawing.Point(130, 13)})
        Me.pnlFiltro.Controls.Add(Me.cboTipo)
        Me.btnCrear.Name = "btnCrear"
        Me.btnCrear.SetBounds(260, 29, 170, 24)
        Me.btnCrear.Text = "Crear Llamamientos"
        Me.pnlFiltro.Controls.Add(Me.btnCrear)
        Me.dtDeFecha.Name = "dtDeFecha"
        Me.dtDeFecha.SetBounds(450, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Ver De Fecha", .Location = New System.Drawing.Point(450, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtDeFecha)
        Me.dtAFecha.Name = "dtAFecha"
        Me.dtAFecha.SetBounds(570, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "A Fecha", .Location = New System.Drawing.Point(570, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtAFecha)
        Me.btnVer.Name = "btnVer"
        Me.btnVer.SetBounds(690, 29, 100, 24)
        Me.btnVer.Text = "Ver"
        Me.pnlFiltro.Controls.Add(Me.btnVer)
        Me.GridLlamamientos.MainView = Me.GridLlamamientosView
        Me.GridLlamamientosView.GridControl = Me.GridLlamamientos
        Me.GridLlamamientos.Name = "GridLlamamientos"
        Me.GridLlamamientos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOperarios.MainView = Me.GridOperariosView
        Me.GridOperariosView.GridControl = Me.GridOperarios
        Me.GridOperarios.Name = "GridOperarios"
        Me.GridOperarios.Dock = System.Windows.Forms.DockStyle.Left
        Me.GridOperarios.Width = 380
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridLlamamientos, Me.pnlFiltro, Me.GridOperarios})
        Me.ClientSize = New System.Drawing.Size(1100, 600)
        Me.Name = "frmLlamamientosOperarios"
        Me.Text = "LLAMAMIENTOS DE OPERARIOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtLlamamiento As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cboTipo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnCrear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtDeFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtAFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnVer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridLlamamientosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridLlamamientos As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridOperariosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridOperarios As DevExpress.XtraGrid.GridControl
End Class
