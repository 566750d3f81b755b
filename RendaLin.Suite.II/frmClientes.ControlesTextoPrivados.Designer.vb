Partial Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The text editors are Private, while check boxes, combos, labels and the date editor are
    ''' Friend. Other code in the assembly can reach the flags and combos directly, but text values
    ''' are reachable only from inside this form.
    ''' </summary>
    Private WithEvents txtMovil As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtWeb As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtContacto As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtRefProve As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtImpMinPortePag As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDiasCobro2 As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDiasCobro1 As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDtoComercial As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPortes As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPorRecFin As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPorRetencion As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDtoPP As DevExpress.XtraEditors.TextEdit
End Class
