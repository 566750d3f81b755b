Partial Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents txtVersion As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDiasValidez As DevExpress.XtraEditors.TextEdit
    Public WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Public WithEvents chkAsistenciaTecnica As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkModificado As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtNumFactuPresu As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueEvento As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEventoView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents cboEstado As DevExpress.XtraEditors.ComboBoxEdit
End Class
