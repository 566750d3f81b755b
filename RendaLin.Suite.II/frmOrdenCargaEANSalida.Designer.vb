Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmOrdenCargaEANSalida
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlLectura = New PanelControl()
        Me.txtNumPedido = New TextEdit()
        Me.lblCliente = New LabelControl()
        Me.txtCodBarras = New TextEdit()
        Me.txtCantidad = New TextEdit()
        Me.chkActuPedido = New CheckEdit()
        Me.lblPedidoActualizable = New LabelControl()
        Me.btnSalir = New SimpleButton()
        Me.GridOrden = New GridControl()
        Me.GridOrdenView = New GridView()
        Me.lblInfo = New LabelControl()
        Me.SuspendLayout()
        Me.pnlLectura.Dock = DockStyle.Top
        Me.pnlLectura.Height = 90
        Me.txtNumPedido.SetBounds(10, 30, 130, 22)
        Me.pnlLectura.Controls.Add(New LabelControl With {.Text = "Nº Pedido", .Location = New Point(10, 13)})
        Me.txtNumPedido.Properties.ReadOnly = True
        Me.pnlLectura.Controls.Add(Me.txtNumPedido)
        Me.lblCliente.SetBounds(150, 33, 400, 22)
        Me.pnlLectura.Controls.Add(Me.lblCliente)
        Me.txtCodBarras.SetBounds(10, 70, 200, 22)
        Me.pnlLectura.Controls.Add(New LabelControl With {.Text = "Código de Barras / Referencia", .Location = New Point(10, 53)})
        Me.pnlLectura.Controls.Add(Me.txtCodBarras)
        Me.txtCantidad.SetBounds(220, 70, 70, 22)
        Me.pnlLectura.Controls.Add(New LabelControl With {.Text = "Cantidad", .Location = New Point(220, 53)})
        Me.pnlLectura.Controls.Add(Me.txtCantidad)
        Me.chkActuPedido.SetBounds(300, 70, 200, 22)
        Me.chkActuPedido.Text = "Actualizar el Pedido"
        Me.pnlLectura.Controls.Add(Me.chkActuPedido)
        Me.lblPedidoActualizable.SetBounds(510, 73, 200, 22)
        Me.lblPedidoActualizable.Text = "PEDIDO ACTUALIZABLE"
        Me.lblPedidoActualizable.Visible = False
        Me.pnlLectura.Controls.Add(Me.lblPedidoActualizable)
        Me.btnSalir.SetBounds(880, 68, 100, 24)
        Me.btnSalir.Text = "Salir"
        Me.pnlLectura.Controls.Add(Me.btnSalir)
        Me.GridOrden.MainView = Me.GridOrdenView
        Me.GridOrdenView.GridControl = Me.GridOrden
        Me.GridOrden.Dock = DockStyle.Fill
        Me.lblInfo.Dock = DockStyle.Bottom
        Me.lblInfo.Height = 24
        Me.lblInfo.AutoSizeMode = LabelAutoSizeMode.None
        Me.Controls.AddRange(New Control() {Me.GridOrden, Me.pnlLectura, Me.lblInfo})
        Me.ClientSize = New Size(1000, 620)
        Me.Name = "frmOrdenCargaEANSalida"
        Me.Text = "SALIDA DE MATERIAL: ORDEN DE CARGA"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlLectura As PanelControl
    Public WithEvents txtNumPedido As TextEdit
    Friend WithEvents lblCliente As LabelControl
    Friend WithEvents txtCodBarras As TextEdit
    Friend WithEvents txtCantidad As TextEdit
    Public WithEvents chkActuPedido As CheckEdit
    Public WithEvents lblPedidoActualizable As LabelControl
    Friend WithEvents btnSalir As SimpleButton
    Friend WithEvents GridOrdenView As GridView
    Friend WithEvents GridOrden As GridControl
    Friend WithEvents lblInfo As LabelControl
End Class
