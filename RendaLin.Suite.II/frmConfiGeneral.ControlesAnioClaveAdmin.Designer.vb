Partial Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents txtAño As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtClaveAdmin As DevExpress.XtraEditors.TextEdit
End Class
