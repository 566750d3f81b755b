Partial Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

	Public WithEvents picImgEmpresa As DevExpress.XtraEditors.PictureEdit
	Private WithEvents txtLatitudGPS As DevExpress.XtraEditors.TextEdit
	Private WithEvents txtLongitudGPS As DevExpress.XtraEditors.TextEdit
	Private WithEvents txtMovil As DevExpress.XtraEditors.TextEdit
	Private WithEvents txtFax As DevExpress.XtraEditors.TextEdit
	Private WithEvents txtTel As DevExpress.XtraEditors.TextEdit
End Class
