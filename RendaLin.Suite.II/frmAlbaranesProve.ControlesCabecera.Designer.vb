Partial Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblUndMedi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Public WithEvents CtlBarraMtoGestion1 As ctlBarraMtoGestion
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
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
    Friend WithEvents nbCliPro As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbActuNomCliente As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents txtSuDocumento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkEnviado As DevExpress.XtraEditors.CheckEdit
    Public WithEvents slueEvento As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEventoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueNombre As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewNombre As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents memNotas As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TileNavPane4 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents btnCambiarSerie As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbDuplicarDoc As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl71 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl72 As DevExpress.XtraEditors.LabelControl
End Class
