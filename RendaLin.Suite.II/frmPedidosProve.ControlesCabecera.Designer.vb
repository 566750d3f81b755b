Partial Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblUndMedi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents lblUltimoNum As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents picCerrado As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl71 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane8 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbModoBarra As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton4 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbCrm As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbWeb As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbInfoPendientes As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdFacturarDoc As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdRegAnterior As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl72 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl75 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdRegSiguiente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Public WithEvents CtlBarraMtoGestion1 As ctlBarraMtoGestion
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents memNotasInfo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnActuFechas As DevExpress.XtraEditors.SimpleButton
    Public WithEvents dtFechaInicio As DevExpress.XtraEditors.DateEdit
    Private WithEvents txtNumero As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFechaDevol As DevExpress.XtraEditors.DateEdit
    Friend WithEvents slueSerie As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSerie As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents txtAño As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TileNavPane2 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents lblAlquiler As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents chkImpreso As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TileNavPane3 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdFicha As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbCambioEmpresa As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbAltaCliPro As DevExpress.XtraBars.Navigation.NavButton
End Class
