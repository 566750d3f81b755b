<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmOrdenCargaEANSalida
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pnlLectura = New DevExpress.XtraEditors.PanelControl()
        Me.txtNumPedido = New DevExpress.XtraEditors.TextEdit()
        Me.lblCliente = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodBarras = New DevExpress.XtraEditors.TextEdit()
        Me.txtCantidad = New DevExpress.XtraEditors.TextEdit()
        Me.chkActuPedido = New DevExpress.XtraEditors.CheckEdit()
        Me.lblPedidoActualizable = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalir = New DevExpress.XtraEditors.SimpleButton()
        Me.GridOrden = New DevExpress.XtraGrid.GridControl()
        Me.GridOrdenView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me.pnlLectura.Name = "pnlLectura"
        Me.pnlLectura.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLectura.Height = 90
        Me.txtNumPedido.Name = "txtNumPedido"
        Me.txtNumPedido.SetBounds(10, 30, 130, 22)
        Me.pnlLectura.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Nº Pedido", .Location = New System.Drawing.Point(10, 13)})
        Me.txtNumPedido.Properties.ReadOnly = True
        Me.pnlLectura.Controls.Add(Me.txtNumPedido)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.SetBounds(150, 33, 400, 22)
        Me.pnlLectura.Controls.Add(Me.lblCliente)
        Me.txtCodBarras.Name = "txtCodBarras"
        Me.txtCodBarras.SetBounds(10, 70, 200, 22)
        Me.pnlLectura.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Código de Barras / Referencia", .Location = New System.Drawing.Point(10, 53)})
        Me.pnlLectura.Controls.Add(Me.txtCodBarras)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.SetBounds(220, 70, 70, 22)
        Me.pnlLectura.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Cantidad", .Location = New System.Drawing.Point(220, 53)})
        Me.pnlLectura.Controls.Add(Me.txtCantidad)
        Me.chkActuPedido.Name = "chkActuPedido"
        Me.chkActuPedido.SetBounds(300, 70, 200, 22)
        Me.chkActuPedido.Text = "Actualizar el Pedido"
        Me.pnlLectura.Controls.Add(Me.chkActuPedido)
        Me.lblPedidoActualizable.Name = "lblPedidoActualizable"
        Me.lblPedidoActualizable.SetBounds(510, 73, 200, 22)
        Me.lblPedidoActualizable.Text = "PEDIDO ACTUALIZABLE"
        Me.lblPedidoActualizable.Visible = False
        Me.pnlLectura.Controls.Add(Me.lblPedidoActualizable)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.SetBounds(880, 68, 100, 24)
        Me.btnSalir.Text = "Salir"
        Me.pnlLectura.Controls.Add(Me.btnSalir)
        Me.GridOrden.MainView = Me.GridOrdenView
        Me.GridOrdenView.GridControl = Me.GridOrden
        Me.GridOrden.Name = "GridOrden"
        Me.GridOrden.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblInfo.Height = 24
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridOrden, Me.pnlLectura, Me.lblInfo})
        Me.ClientSize = New System.Drawing.Size(1000, 620)
        Me.Name = "frmOrdenCargaEANSalida"
        Me.Text = "SALIDA DE MATERIAL: ORDEN DE CARGA"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlLectura As DevExpress.XtraEditors.PanelControl
    Public WithEvents txtNumPedido As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCliente As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodBarras As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Public WithEvents chkActuPedido As DevExpress.XtraEditors.CheckEdit
    Public WithEvents lblPedidoActualizable As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSalir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridOrdenView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridOrden As DevExpress.XtraGrid.GridControl
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
End Class
