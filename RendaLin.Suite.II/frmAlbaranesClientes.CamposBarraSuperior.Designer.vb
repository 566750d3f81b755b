Partial Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents NavigationAltasRef As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage9 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage10 As DevExpress.XtraBars.Navigation.NavigationPage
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
    Friend WithEvents nbLaser As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbDevolucionAlq As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbVerOrdenCarga As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbFirma As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbWeb As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbInfoPendientes As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdFacturarDoc As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdRegAnterior As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl72 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane9 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents NavButton7 As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents LabelControl75 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdRegSiguiente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Public WithEvents CtlBarraMtoGestion1 As ctlBarraMtoGestion
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents picVerFirma As DevExpress.XtraEditors.PictureEdit
    Public WithEvents dtFechaInicio As DevExpress.XtraEditors.DateEdit
    Private WithEvents txtNumero As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFechaDevol As DevExpress.XtraEditors.DateEdit
    Friend WithEvents slueSerie As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSerie As DevExpress.XtraGrid.Views.Grid.GridView
End Class
