Partial Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents txtNumero As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtContador As DevExpress.XtraEditors.TextEdit

End Class
