Partial Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents scBuscarDetalles As DevExpress.XtraEditors.SearchControl
    Public WithEvents chkSeleccionLineas As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkGastosGenerales As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkCalculoAvanzado As DevExpress.XtraEditors.CheckEdit
    Private WithEvents txtCtaContable As DevExpress.XtraEditors.TextEdit
    Public WithEvents dtFContratoFirmado As DevExpress.XtraEditors.DateEdit
    Public WithEvents lblEstadoContrato As DevExpress.XtraEditors.LabelControl
    Public WithEvents cboEstadoContrato As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents memGenerales As DevExpress.XtraEditors.MemoEdit
    Public WithEvents memEspeciales As DevExpress.XtraEditors.MemoEdit
    Public WithEvents memAdicionales As DevExpress.XtraEditors.MemoEdit
    Public WithEvents memExtraordiarias As DevExpress.XtraEditors.MemoEdit
    Private WithEvents txtComiRepre As DevExpress.XtraEditors.TextEdit
End Class
