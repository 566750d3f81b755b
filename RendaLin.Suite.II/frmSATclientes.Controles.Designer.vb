Partial Class frmSATclientes
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents NavigationUtilidades As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlGaleriaImagenes1 As ctlGaleriaImagenes
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents grdReparaciones As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdReparacionesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CtlBusquedas1 As ctlBusquedas
    Friend WithEvents NavigationPage4 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationMAIN As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtHRuso As DevExpress.XtraEditors.TextEdit

    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtHRlampara As DevExpress.XtraEditors.TextEdit

    Friend WithEvents chkPedirMaterial As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEnviarSAT As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtFechaEnvSAT As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtImporteRepa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueProveedor As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueViewProveedor As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents memTrabajo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents memDiagnostico As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Private WithEvents txtHora As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCdPro As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtRealizadoPor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtFechaFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtArticulo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl61 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNSerie As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNumSerie As DevExpress.XtraEditors.TextEdit
    Public WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtFechaDevol As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblFechaDevol As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdRegAnterior As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRegSiguiente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TileNavPane5 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbModoBarra As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton4 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbImagenes As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbWeb As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl73 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
End Class
