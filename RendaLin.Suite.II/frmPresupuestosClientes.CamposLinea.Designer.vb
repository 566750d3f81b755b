Partial Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents txtReferencia As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Public WithEvents dtInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFin As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtDiasAlq As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtBiCat As DevExpress.XtraEditors.TextEdit
    Public WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtNumPresuCat As DevExpress.XtraEditors.TextEdit
    Public WithEvents dtFechaInicio As DevExpress.XtraEditors.DateEdit
    Private WithEvents txtNumero As DevExpress.XtraEditors.TextEdit
    Public WithEvents dtFechaDevol As DevExpress.XtraEditors.DateEdit
    Private WithEvents txtAño As DevExpress.XtraEditors.TextEdit
End Class
