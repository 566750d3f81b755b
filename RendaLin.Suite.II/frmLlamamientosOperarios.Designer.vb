Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmLlamamientosOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New PanelControl()
        Me.dtLlamamiento = New DateEdit()
        Me.cboTipo = New ComboBoxEdit()
        Me.btnCrear = New SimpleButton()
        Me.dtDeFecha = New DateEdit()
        Me.dtAFecha = New DateEdit()
        Me.btnVer = New SimpleButton()
        Me.GridLlamamientos = New GridControl()
        Me.GridLlamamientosView = New GridView()
        Me.GridOperarios = New GridControl()
        Me.GridOperariosView = New GridView()
        Me.SuspendLayout()
        Me.pnlFiltro.Dock = DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.dtLlamamiento.SetBounds(10, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Fecha Llamamiento", .Location = New Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtLlamamiento)
        Me.cboTipo.SetBounds(130, 30, 120, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Operarios", .Location = New Point(130, 13)})
        Me.pnlFiltro.Controls.Add(Me.cboTipo)
        Me.btnCrear.SetBounds(260, 29, 170, 24)
        Me.btnCrear.Text = "Crear Llamamientos"
        Me.pnlFiltro.Controls.Add(Me.btnCrear)
        Me.dtDeFecha.SetBounds(450, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Ver De Fecha", .Location = New Point(450, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtDeFecha)
        Me.dtAFecha.SetBounds(570, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "A Fecha", .Location = New Point(570, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtAFecha)
        Me.btnVer.SetBounds(690, 29, 100, 24)
        Me.btnVer.Text = "Ver"
        Me.pnlFiltro.Controls.Add(Me.btnVer)
        Me.GridLlamamientos.MainView = Me.GridLlamamientosView
        Me.GridLlamamientosView.GridControl = Me.GridLlamamientos
        Me.GridLlamamientos.Dock = DockStyle.Fill
        Me.GridOperarios.MainView = Me.GridOperariosView
        Me.GridOperariosView.GridControl = Me.GridOperarios
        Me.GridOperarios.Dock = DockStyle.Left
        Me.GridOperarios.Width = 380
        Me.Controls.AddRange(New Control() {Me.GridLlamamientos, Me.pnlFiltro, Me.GridOperarios})
        Me.ClientSize = New Size(1100, 600)
        Me.Name = "frmLlamamientosOperarios"
        Me.Text = "LLAMAMIENTOS DE OPERARIOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As PanelControl
    Friend WithEvents dtLlamamiento As DateEdit
    Friend WithEvents cboTipo As ComboBoxEdit
    Friend WithEvents btnCrear As SimpleButton
    Friend WithEvents dtDeFecha As DateEdit
    Friend WithEvents dtAFecha As DateEdit
    Friend WithEvents btnVer As SimpleButton
    Friend WithEvents GridLlamamientosView As GridView
    Friend WithEvents GridLlamamientos As GridControl
    Friend WithEvents GridOperariosView As GridView
    Friend WithEvents GridOperarios As GridControl
End Class
