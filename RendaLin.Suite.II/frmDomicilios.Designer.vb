Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmDomicilios
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlCabecera = New PanelControl()
        Me.txtCodCliPro = New TextEdit()
        Me.txtnId = New TextEdit()
        Me.btnGuardar = New SimpleButton()
        Me.btnAsignar = New SimpleButton()
        Me.GridDomicilios = New GridControl()
        Me.GridDomiciliosView = New GridView()
        Me.SuspendLayout()
        Me.pnlCabecera.Dock = DockStyle.Top
        Me.pnlCabecera.Height = 64
        Me.txtCodCliPro.SetBounds(10, 30, 330, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Cliente / Proveedor", .Location = New Point(10, 13)})
        Me.txtCodCliPro.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtCodCliPro)
        Me.txtnId.SetBounds(350, 30, 80, 22)
        Me.pnlCabecera.Controls.Add(New LabelControl With {.Text = "Domicilio", .Location = New Point(350, 13)})
        Me.txtnId.Properties.ReadOnly = True
        Me.pnlCabecera.Controls.Add(Me.txtnId)
        Me.btnGuardar.SetBounds(440, 29, 100, 24)
        Me.btnGuardar.Text = "Guardar"
        Me.pnlCabecera.Controls.Add(Me.btnGuardar)
        Me.btnAsignar.SetBounds(550, 29, 100, 24)
        Me.btnAsignar.Text = "Asignar"
        Me.pnlCabecera.Controls.Add(Me.btnAsignar)
        Me.GridDomicilios.MainView = Me.GridDomiciliosView
        Me.GridDomiciliosView.GridControl = Me.GridDomicilios
        Me.GridDomicilios.Dock = DockStyle.Fill
        Me.Controls.AddRange(New Control() {Me.GridDomicilios, Me.pnlCabecera})
        Me.ClientSize = New Size(1000, 500)
        Me.Name = "frmDomicilios"
        Me.Text = "DOMICILIOS"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlCabecera As PanelControl
    Public WithEvents txtCodCliPro As TextEdit
    Public WithEvents txtnId As TextEdit
    Friend WithEvents btnGuardar As SimpleButton
    Friend WithEvents btnAsignar As SimpleButton
    Friend WithEvents GridDomiciliosView As GridView
    Friend WithEvents GridDomicilios As GridControl
End Class
