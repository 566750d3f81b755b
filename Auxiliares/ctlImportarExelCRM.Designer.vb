<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlImportarExelCRM
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdAbrir = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImportar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCerrar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.grdHoja = New DevExpress.XtraGrid.GridControl()
        Me.grdHojaView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.PanelControl1.Controls.Add(Me.lblInfo)
        Me.PanelControl1.Controls.Add(Me.cmdCerrar)
        Me.PanelControl1.Controls.Add(Me.cmdImportar)
        Me.PanelControl1.Controls.Add(Me.cmdAbrir)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(800, 44)
        Me.cmdAbrir.Location = New System.Drawing.Point(8, 8)
        Me.cmdAbrir.Name = "cmdAbrir"
        Me.cmdAbrir.Size = New System.Drawing.Size(110, 28)
        Me.cmdAbrir.Text = "Abrir Hoja"
        Me.cmdImportar.Location = New System.Drawing.Point(124, 8)
        Me.cmdImportar.Name = "cmdImportar"
        Me.cmdImportar.Size = New System.Drawing.Size(110, 28)
        Me.cmdImportar.Text = "Importar"
        Me.cmdCerrar.Location = New System.Drawing.Point(240, 8)
        Me.cmdCerrar.Name = "cmdCerrar"
        Me.cmdCerrar.Size = New System.Drawing.Size(110, 28)
        Me.cmdCerrar.Text = "Cerrar"
        Me.lblInfo.Location = New System.Drawing.Point(366, 15)
        Me.lblInfo.Name = "lblInfo"
        Me.grdHoja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdHoja.MainView = Me.grdHojaView
        Me.grdHoja.Name = "grdHoja"
        Me.grdHoja.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdHojaView})
        Me.grdHojaView.GridControl = Me.grdHoja
        Me.grdHojaView.Name = "grdHojaView"
        Me.grdHojaView.OptionsBehavior.Editable = False
        Me.Controls.Add(Me.grdHoja)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "ctlImportarExelCRM"
        Me.Size = New System.Drawing.Size(800, 500)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdAbrir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImportar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCerrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdHoja As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdHojaView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
