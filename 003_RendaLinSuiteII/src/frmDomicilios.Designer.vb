<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmDomicilios
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlCabecera = New DevExpress.XtraEditors.PanelControl()
        Me.txtCodCliPro = New DevExpress.XtraEditors.TextEdit()
        Me.txtnId = New DevExpress.XtraEditors.TextEdit()
        Me.btnGuardar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAsignar = New DevExpress.XtraEditors.SimpleButton()
        Me.GridDomicilios = New DevExpress.XtraGrid.GridControl()
        Me.GridDomiciliosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.pnlCabecera.Name = "pnlCabecera"
        Me.pnlCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCabecera.Height = 64
        Me.txtCodCliPro.Name = "txtCodCliPro"
        Me.txtCodCliPro.SetBounds(10, 30, 330, 22)
        Me.pnlCabecera.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Cliente / Proveedor", .Location = New System.Drawing.Point(10, 13)})
        Me.txtCodCliPro.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtCodCliPro)
        Me.txtnId.Name = "txtnId"
        Me.txtnId.SetBounds(350, 30, 80, 22)
        Me.pnlCabecera.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Domicilio", .Location = New System.Drawing.Point(350, 13)})
        Me.txtnId.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtnId)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.SetBounds(440, 29, 100, 24)
        Me.btnGuardar.Text = "Guardar"
        Me.pnlCabecera.Controls.Add(Me.btnGuardar)
        Me.btnAsignar.Name = "btnAsignar"
        Me.btnAsignar.SetBounds(550, 29, 100, 24)
        Me.btnAsignar.Text = "Asignar"
        Me.pnlCabecera.Controls.Add(Me.btnAsignar)
        Me.GridDomicilios.MainView = Me.GridDomiciliosView
        Me.GridDomiciliosView.GridControl = Me.GridDomicilios
        Me.GridDomicilios.Name = "GridDomicilios"
        Me.GridDomicilios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridDomicilios, Me.pnlCabecera})
        Me.ClientSize = New System.Drawing.Size(1000, 500)
        Me.Name = "frmDomicilios"
        Me.Text = "DOMICILIOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlCabecera As DevExpress.XtraEditors.PanelControl
    Public WithEvents txtCodCliPro As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtnId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAsignar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridDomiciliosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridDomicilios As DevExpress.XtraGrid.GridControl
End Class
