<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmDevolRecibo
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblRecibo = New DevExpress.XtraEditors.LabelControl()
        Me.lblFactura = New DevExpress.XtraEditors.LabelControl()
        Me.lblFechaFactura = New DevExpress.XtraEditors.LabelControl()
        Me.lblFechaVto = New DevExpress.XtraEditors.LabelControl()
        Me.lblConcepto = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfoCli = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfoFormaPago = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfoBanco = New DevExpress.XtraEditors.LabelControl()
        Me.lblCtaContableCliente = New DevExpress.XtraEditors.LabelControl()
        Me.lblCtaContableRemesa = New DevExpress.XtraEditors.LabelControl()
        Me.lblCliente = New DevExpress.XtraEditors.LabelControl()
        Me.lblCdCliente = New DevExpress.XtraEditors.LabelControl()
        Me.lblCdFormaPago = New DevExpress.XtraEditors.LabelControl()
        Me.lblCdCtaBanco = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporteVto = New DevExpress.XtraEditors.TextEdit()
        Me.dtFechaDevol = New DevExpress.XtraEditors.DateEdit()
        Me.btnAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.lblRecibo.Name = "lblRecibo"
        Me.lblRecibo.SetBounds(20, 30, 310, 22)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Recibo", .Location = New System.Drawing.Point(20, 13)})
        Me.lblRecibo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRecibo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFactura.Name = "lblFactura"
        Me.lblFactura.SetBounds(20, 70, 310, 22)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Factura", .Location = New System.Drawing.Point(20, 53)})
        Me.lblFactura.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblFactura.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFechaFactura.Name = "lblFechaFactura"
        Me.lblFechaFactura.SetBounds(20, 110, 310, 22)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Fecha Factura", .Location = New System.Drawing.Point(20, 93)})
        Me.lblFechaFactura.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblFechaFactura.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFechaVto.Name = "lblFechaVto"
        Me.lblFechaVto.SetBounds(20, 150, 310, 22)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Vencimiento", .Location = New System.Drawing.Point(20, 133)})
        Me.lblFechaVto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblFechaVto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblConcepto.Name = "lblConcepto"
        Me.lblConcepto.SetBounds(20, 190, 310, 22)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Concepto", .Location = New System.Drawing.Point(20, 173)})
        Me.lblConcepto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblConcepto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblInfoCli.Name = "lblInfoCli"
        Me.lblInfoCli.SetBounds(350, 30, 310, 22)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Cliente", .Location = New System.Drawing.Point(350, 13)})
        Me.lblInfoCli.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoCli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblInfoFormaPago.Name = "lblInfoFormaPago"
        Me.lblInfoFormaPago.SetBounds(350, 70, 310, 22)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Forma de Pago", .Location = New System.Drawing.Point(350, 53)})
        Me.lblInfoFormaPago.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoFormaPago.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblInfoBanco.Name = "lblInfoBanco"
        Me.lblInfoBanco.SetBounds(350, 110, 310, 22)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Banco del Cliente", .Location = New System.Drawing.Point(350, 93)})
        Me.lblInfoBanco.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoBanco.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCtaContableCliente.Name = "lblCtaContableCliente"
        Me.lblCtaContableCliente.SetBounds(350, 150, 310, 22)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Cuenta del Cliente", .Location = New System.Drawing.Point(350, 133)})
        Me.lblCtaContableCliente.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCtaContableCliente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCtaContableRemesa.Name = "lblCtaContableRemesa"
        Me.lblCtaContableRemesa.SetBounds(350, 190, 310, 22)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Cuenta de la Remesa", .Location = New System.Drawing.Point(350, 173)})
        Me.lblCtaContableRemesa.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCtaContableRemesa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Visible = False
        Me.lblCdCliente.Name = "lblCdCliente"
        Me.lblCdCliente.Visible = False
        Me.lblCdFormaPago.Name = "lblCdFormaPago"
        Me.lblCdFormaPago.Visible = False
        Me.lblCdCtaBanco.Name = "lblCdCtaBanco"
        Me.lblCdCtaBanco.Visible = False
        Me.txtImporteVto.Name = "txtImporteVto"
        Me.txtImporteVto.SetBounds(20, 250, 120, 22)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Importe Devuelto", .Location = New System.Drawing.Point(20, 233)})
        Me.dtFechaDevol.Name = "dtFechaDevol"
        Me.dtFechaDevol.SetBounds(150, 250, 120, 22)
        Me.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = "Fecha Devolución", .Location = New System.Drawing.Point(150, 233)})
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.SetBounds(420, 248, 110, 24)
        Me.btnAceptar.Text = "Devolver"
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.SetBounds(540, 248, 110, 24)
        Me.btnCancelar.Text = "Cancelar"
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblRecibo, Me.lblFactura, Me.lblFechaFactura, Me.lblFechaVto, Me.lblConcepto, Me.lblInfoCli, Me.lblInfoFormaPago, Me.lblInfoBanco, Me.lblCtaContableCliente, Me.lblCtaContableRemesa, Me.lblCliente, Me.lblCdCliente, Me.lblCdFormaPago, Me.lblCdCtaBanco, Me.txtImporteVto, Me.dtFechaDevol, Me.btnAceptar, Me.btnCancelar})
        Me.ClientSize = New System.Drawing.Size(680, 300)
        Me.Name = "frmDevolRecibo"
        Me.Text = "DEVOLUCIÓN DE RECIBO"
        Me.ResumeLayout(False)
    End Sub

    Public WithEvents lblRecibo As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblFactura As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblFechaFactura As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblFechaVto As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblConcepto As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblInfoCli As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblInfoFormaPago As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblInfoBanco As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblCtaContableCliente As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblCtaContableRemesa As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblCliente As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblCdCliente As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblCdFormaPago As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblCdCtaBanco As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtImporteVto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtFechaDevol As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelar As DevExpress.XtraEditors.SimpleButton
End Class
