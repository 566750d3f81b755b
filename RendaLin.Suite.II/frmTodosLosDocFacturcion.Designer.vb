Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTodosLosDocFacturcion
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlFiltro = New PanelControl()
        Me.dtDeFecha = New DateEdit()
        Me.dtAFecha = New DateEdit()
        Me.cboTipo = New ComboBoxEdit()
        Me.txtReferencia = New TextEdit()
        Me.btnFiltrar = New SimpleButton()
        Me.GridDocs = New GridControl()
        Me.GridDocsView = New GridView()
        Me.lblTotal = New LabelControl()
        Me.SuspendLayout()
        Me.pnlFiltro.Dock = DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.dtDeFecha.SetBounds(10, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "De Fecha", .Location = New Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtDeFecha)
        Me.dtAFecha.SetBounds(130, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "A Fecha", .Location = New Point(130, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtAFecha)
        Me.cboTipo.SetBounds(250, 30, 120, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Documentos", .Location = New Point(250, 13)})
        Me.pnlFiltro.Controls.Add(Me.cboTipo)
        Me.txtReferencia.SetBounds(380, 30, 140, 22)
        Me.pnlFiltro.Controls.Add(New LabelControl With {.Text = "Referencia", .Location = New Point(380, 13)})
        Me.pnlFiltro.Controls.Add(Me.txtReferencia)
        Me.btnFiltrar.SetBounds(530, 29, 100, 24)
        Me.btnFiltrar.Text = "Filtrar"
        Me.pnlFiltro.Controls.Add(Me.btnFiltrar)
        Me.GridDocs.MainView = Me.GridDocsView
        Me.GridDocsView.GridControl = Me.GridDocs
        Me.GridDocs.Dock = DockStyle.Fill
        Me.lblTotal.Dock = DockStyle.Bottom
        Me.lblTotal.Height = 24
        Me.lblTotal.AutoSizeMode = LabelAutoSizeMode.None
        Me.Controls.AddRange(New Control() {Me.GridDocs, Me.pnlFiltro, Me.lblTotal})
        Me.ClientSize = New Size(1000, 600)
        Me.Name = "frmTodosLosDocFacturcion"
        Me.Text = "TODOS LOS DOCUMENTOS DE FACTURACIÓN"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As PanelControl
    Friend WithEvents dtDeFecha As DateEdit
    Friend WithEvents dtAFecha As DateEdit
    Friend WithEvents cboTipo As ComboBoxEdit
    Friend WithEvents txtReferencia As TextEdit
    Friend WithEvents btnFiltrar As SimpleButton
    Friend WithEvents GridDocsView As GridView
    Friend WithEvents GridDocs As GridControl
    Friend WithEvents lblTotal As LabelControl
End Class
