Partial Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Public WithEvents dtFechaDesmontaje As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFechaMontaje As DevExpress.XtraEditors.DateEdit
    Public WithEvents deFDevolucion As DevExpress.XtraEditors.DateEdit
    Public WithEvents deFRecogida As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtGafferRO As DevExpress.XtraEditors.TextEdit
    Public WithEvents LabelControl107 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtDopRO As DevExpress.XtraEditors.TextEdit
    Public WithEvents LabelControl106 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtDirectorRO As DevExpress.XtraEditors.TextEdit
    Public WithEvents LabelControl105 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl104 As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblNumFactuPresu As DevExpress.XtraEditors.LabelControl
    Public WithEvents CtlBarraMtoGestion1 As ctlBarraMtoGestion
    Public WithEvents lblEstado As DevExpress.XtraEditors.LabelControl
End Class
