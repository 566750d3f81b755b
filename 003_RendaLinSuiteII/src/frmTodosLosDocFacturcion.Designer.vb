<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTodosLosDocFacturcion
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
        Me.dtDeFecha = New DevExpress.XtraEditors.DateEdit()
        Me.dtAFecha = New DevExpress.XtraEditors.DateEdit()
        Me.cboTipo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtReferencia = New DevExpress.XtraEditors.TextEdit()
        Me.btnFiltrar = New DevExpress.XtraEditors.SimpleButton()
        Me.GridDocs = New DevExpress.XtraGrid.GridControl()
        Me.GridDocsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltro.Height = 64
        Me.dtDeFecha.Name = "dtDeFecha"
        Me.dtDeFecha.SetBounds(10, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "De Fecha", .Location = New System.Drawing.Point(10, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtDeFecha)
        Me.dtAFecha.Name = "dtAFecha"
        Me.dtAFecha.SetBounds(130, 30, 110, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "A Fecha", .Location = New System.Drawing.Point(130, 13)})
        Me.pnlFiltro.Controls.Add(Me.dtAFecha)
        Me.cboTipo.Name = "cboTipo"
        Me.cboTipo.SetBounds(250, 30, 120, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Documentos", .Location = New System.Drawing.Point(250, 13)})
        Me.pnlFiltro.Controls.Add(Me.cboTipo)
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.SetBounds(380, 30, 140, 22)
        Me.pnlFiltro.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Referencia", .Location = New System.Drawing.Point(380, 13)})
        Me.pnlFiltro.Controls.Add(Me.txtReferencia)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.SetBounds(530, 29, 100, 24)
        Me.btnFiltrar.Text = "Filtrar"
        Me.pnlFiltro.Controls.Add(Me.btnFiltrar)
        Me.GridDocs.MainView = Me.GridDocsView
        Me.GridDocsView.GridControl = Me.GridDocs
        Me.GridDocs.Name = "GridDocs"
        Me.GridDocs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTotal.Height = 24
        Me.lblTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridDocs, Me.pnlFiltro, Me.lblTotal})
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Name = "frmTodosLosDocFacturcion"
        Me.Text = "TODOS LOS DOCUMENTOS DE FACTURACIÓN"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtDeFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtAFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cboTipo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtReferencia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnFiltrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridDocsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridDocs As DevExpress.XtraGrid.GridControl
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
End Class
