Partial Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents txtTarifa As DevExpress.XtraEditors.TextEdit
End Class
