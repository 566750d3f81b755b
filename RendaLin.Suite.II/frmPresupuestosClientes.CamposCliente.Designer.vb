Partial Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents sluePreparadoPor As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents sluePreparadoPorView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents txtHoraPrep As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtSuDocumento As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtHora As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtCif As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueIdBanco As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueDomiEnvio As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents cboGrupoDoc As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents txtSolicitadoPor As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtRealizadoPor As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtGrupoRef As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtSubGrupoRef As DevExpress.XtraEditors.TextEdit
End Class
