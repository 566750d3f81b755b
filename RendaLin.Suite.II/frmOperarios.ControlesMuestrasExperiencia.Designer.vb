Partial Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents grdMuestras As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdMuestrasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdMuestrasBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents dtFechaMuestra As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdCancelarMuestra As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents slueRef As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueRefView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkAutonomo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NavigationMAIN As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage8 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage10 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlBusquedas1 As ctlBusquedas
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdBanco As DevExpress.XtraEditors.SimpleButton
    Public WithEvents slueIdBanco As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewIdBanco As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents txtInfoBanco As DevExpress.XtraEditors.TextEdit
    Public WithEvents CtlBarraMto As ctlBarraMtoFicheros
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkGrua As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAudiovisual As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkElectrico As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIluminacion As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSonido As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCamara As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRecursoPreventivo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConductor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMaquinista As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRigging As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkTorista As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnNomina As DevExpress.XtraEditors.SimpleButton
End Class
