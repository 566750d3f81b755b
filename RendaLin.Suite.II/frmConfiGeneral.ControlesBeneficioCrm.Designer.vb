Partial Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents txtporBeneCrm4 As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtporBeneCrm3 As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtporBeneCrm2 As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtporBeneCrm1 As DevExpress.XtraEditors.TextEdit

End Class
