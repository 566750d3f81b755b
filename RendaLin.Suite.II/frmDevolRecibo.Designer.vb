Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmDevolRecibo
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblRecibo = New LabelControl()
        Me.lblFactura = New LabelControl()
        Me.lblFechaFactura = New LabelControl()
        Me.lblFechaVto = New LabelControl()
        Me.lblConcepto = New LabelControl()
        Me.lblInfoCli = New LabelControl()
        Me.lblInfoFormaPago = New LabelControl()
        Me.lblInfoBanco = New LabelControl()
        Me.lblCtaContableCliente = New LabelControl()
        Me.lblCtaContableRemesa = New LabelControl()
        Me.lblCliente = New LabelControl()
        Me.lblCdCliente = New LabelControl()
        Me.lblCdFormaPago = New LabelControl()
        Me.lblCdCtaBanco = New LabelControl()
        Me.txtImporteVto = New TextEdit()
        Me.dtFechaDevol = New DateEdit()
        Me.btnAceptar = New SimpleButton()
        Me.btnCancelar = New SimpleButton()
        Me.SuspendLayout()
        Me.lblRecibo.SetBounds(20, 30, 310, 22)
        Me.Controls.Add(New LabelControl With {.Text = "Recibo", .Location = New Point(20, 13)})
        Me.lblRecibo.AutoSizeMode = LabelAutoSizeMode.None
        Me.lblRecibo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFactura.SetBounds(20, 70, 310, 22)
        Me.Controls.Add(New LabelControl With {.Text = "Factura", .Location = New Point(20, 53)})
        Me.lblFactura.AutoSizeMode = LabelAutoSizeMode.None
        Me.lblFactura.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFechaFactura.SetBounds(20, 110, 310, 22)
        Me.Controls.Add(New LabelControl With {.Text = "Fecha Factura", .Location = New Point(20, 93)})
        Me.lblFechaFactura.AutoSizeMode = LabelAutoSizeMode.None
        Me.lblFechaFactura.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFechaVto.SetBounds(20, 150, 310, 22)
        Me.Controls.Add(New LabelControl With {.Text = "Vencimiento", .Location = New Point(20, 133)})
        Me.lblFechaVto.AutoSizeMode = LabelAutoSizeMode.None
        Me.lblFechaVto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblConcepto.SetBounds(20, 190, 310, 22)
        Me.Controls.Add(New LabelControl With {.Text = "Concepto", .Location = New Point(20, 173)})
        Me.lblConcepto.AutoSizeMode = LabelAutoSizeMode.None
        Me.lblConcepto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblInfoCli.SetBounds(350, 30, 310, 22)
        Me.Controls.Add(New LabelControl With {.Text = "Cliente", .Location = New Point(350, 13)})
        Me.lblInfoCli.AutoSizeMode = LabelAutoSizeMode.None
        Me.lblInfoCli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblInfoFormaPago.SetBounds(350, 70, 310, 22)
        Me.Controls.Add(New LabelControl With {.Text = "Forma de Pago", .Location = New Point(350, 53)})
        Me.lblInfoFormaPago.AutoSizeMode = LabelAutoSizeMode.None
        Me.lblInfoFormaPago.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblInfoBanco.SetBounds(350, 110, 310, 22)
        Me.Controls.Add(New LabelControl With {.Text = "Banco del Cliente", .Location = New Point(350, 93)})
        Me.lblInfoBanco.AutoSizeMode = LabelAutoSizeMode.None
        Me.lblInfoBanco.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCtaContableCliente.SetBounds(350, 150, 310, 22)
        Me.Controls.Add(New LabelControl With {.Text = "Cuenta del Cliente", .Location = New Point(350, 133)})
        Me.lblCtaContableCliente.AutoSizeMode = LabelAutoSizeMode.None
        Me.lblCtaContableCliente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCtaContableRemesa.SetBounds(350, 190, 310, 22)
        Me.Controls.Add(New LabelControl With {.Text = "Cuenta de la Remesa", .Location = New Point(350, 173)})
        Me.lblCtaContableRemesa.AutoSizeMode = LabelAutoSizeMode.None
        Me.lblCtaContableRemesa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCliente.Visible = False
        Me.lblCdCliente.Visible = False
        Me.lblCdFormaPago.Visible = False
        Me.lblCdCtaBanco.Visible = False
        Me.txtImporteVto.SetBounds(20, 250, 120, 22)
        Me.Controls.Add(New LabelControl With {.Text = "Importe Devuelto", .Location = New Point(20, 233)})
        Me.dtFechaDevol.SetBounds(150, 250, 120, 22)
        Me.Controls.Add(New LabelControl With {.Text = "Fecha Devolución", .Location = New Point(150, 233)})
        Me.btnAceptar.SetBounds(420, 248, 110, 24)
        Me.btnAceptar.Text = "Devolver"
        Me.btnCancelar.SetBounds(540, 248, 110, 24)
        Me.btnCancelar.Text = "Cancelar"
        Me.Controls.AddRange(New Control() {Me.lblRecibo, Me.lblFactura, Me.lblFechaFactura, Me.lblFechaVto, Me.lblConcepto, Me.lblInfoCli, Me.lblInfoFormaPago, Me.lblInfoBanco, Me.lblCtaContableCliente, Me.lblCtaContableRemesa, Me.lblCliente, Me.lblCdCliente, Me.lblCdFormaPago, Me.lblCdCtaBanco, Me.txtImporteVto, Me.dtFechaDevol, Me.btnAceptar, Me.btnCancelar})
        Me.ClientSize = New Size(680, 300)
        Me.Name = "frmDevolRecibo"
        Me.Text = "DEVOLUCIÓN DE RECIBO"
        Me.ResumeLayout(False)
    End Sub

    Public WithEvents lblRecibo As LabelControl
    Public WithEvents lblFactura As LabelControl
    Public WithEvents lblFechaFactura As LabelControl
    Public WithEvents lblFechaVto As LabelControl
    Public WithEvents lblConcepto As LabelControl
    Public WithEvents lblInfoCli As LabelControl
    Public WithEvents lblInfoFormaPago As LabelControl
    Public WithEvents lblInfoBanco As LabelControl
    Public WithEvents lblCtaContableCliente As LabelControl
    Public WithEvents lblCtaContableRemesa As LabelControl
    Public WithEvents lblCliente As LabelControl
    Public WithEvents lblCdCliente As LabelControl
    Public WithEvents lblCdFormaPago As LabelControl
    Public WithEvents lblCdCtaBanco As LabelControl
    Public WithEvents txtImporteVto As TextEdit
    Friend WithEvents dtFechaDevol As DateEdit
    Friend WithEvents btnAceptar As SimpleButton
    Friend WithEvents btnCancelar As SimpleButton
End Class
